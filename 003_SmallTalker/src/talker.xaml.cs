/*
 * Scores a typed sentence as sad, neutral or happy against text files in the working directory,
 * learns from close calls, and shows the sentence with clashing words marked. On a button press,
 * analyzer runs the three checkers, each adding one per token found in a word list and a large
 * bonus when the whole sentence is a saved line. The strict winner picks sadout, neutout or hapout
 * to build the shown text. When a rival score comes close, the winner's adder appends the sentence
 * and any new lowercase words to that category's files, so later scores change.
 */
using System;
using System.IO;
using System.Windows;
using System.Runtime.InteropServices;
using System.Windows.Media;
using System.Windows.Interop;
using System.Windows.Threading;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;

namespace SmallTalker
{
    /// <summary>
    /// Interaction logic for talker.xaml
    /// </summary>
    public partial class talker : Window
    {
        #region aero
        /// <summary>
        /// Same native layout as in the main window, passed by reference to DWM.
        /// </summary>
        [StructLayout(LayoutKind.Sequential)]
        private struct MARGINS
        {
            public int cxLeftWidth;      // width of left border that retains its size
            public int cxRightWidth;     // width of right border that retains its size
            public int cyTopHeight;      // height of top border that retains its size
            public int cyBottomHeight;   // height of bottom border that retains its size
        }
        [DllImport("DwmApi.dll")]
        private static extern int DwmExtendFrameIntoClientArea(IntPtr hwnd, ref MARGINS pMarInset);

        public talker()
        {
            InitializeComponent();
        }
        
        private void Window_Loaded(object sender, RoutedEventArgs e)
        {
            try
            {
                WindowInteropHelper wih = new WindowInteropHelper(this);
                IntPtr hwnd = wih.Handle;
                HwndSource.FromHwnd(hwnd).CompositionTarget.BackgroundColor = Color.FromArgb(0, 0, 0, 0);
                MARGINS margins = new MARGINS();

                // -1 margins together with the transparent background above turn the whole client
                // area into glass.
                margins.cxLeftWidth = -1;
                margins.cxRightWidth = -1;
                margins.cyBottomHeight = -1;
                margins.cyTopHeight = -1;

                DwmExtendFrameIntoClientArea(hwnd, ref margins);
            }
            catch
            {
                MessageBox.Show("Ouch... this is embaressing; SAL has just failed! plz report 2 the team 'error aero', and if ur running XP juz say 'error airxp' thnx a lot!");
                this.Close();
            }

            try
            {
                // Below major version 6 there is no glass, so a solid brush is used.
                if (Environment.OSVersion.Version.Major < 6)
                {
                    this.Background = Brushes.Honeydew;
                }

                // Shown every time this window loads.
                MessageBox.Show("Welcome to the SmallTalker! Currently, it will only record the sentiment of what you say :[ but we're working on the rest right now!");
            }
            catch
            {
                MessageBox.Show("error setup");
                this.Close();
            }
        }
#endregion
#region functions
        private int RandomNumber(int min, int max)
        {
            try
            {
                Random random = new Random();
                // Returns a value from min up to max - 1.
                return random.Next(min, max);
            }
            catch
            {
                MessageBox.Show("OK, this is the LAST STRAW! I'm not gonna go around answering you stupid questions without any compensation... Srry, SAL is encountering some, echm, 'technical difficulties,' and the team would LOVE it if u could contact them and tell them 'error ran#' have fun once SAL comes to ;P");
                this.Close();
                return 0;
            }
        }

        // A token matches only a whole line of the list, so an empty or short token no longer
        // matches inside longer words.
        private bool inlist(string list, string word)
        {
            // Splitting on both '\r' and '\n' with empty entries removed copes with the \r\n
            // endings WriteLine produces; Array.IndexOf compares strings ordinally, so case must
            // already agree.
            return Array.IndexOf(list.Split(new char[] { '\r', '\n' }, StringSplitOptions.RemoveEmptyEntries), word) >= 0;
        }

        public string hapout()
        {
            string mine = textBox1.Text;
            // Splitting on single spaces keeps empty tokens from repeated spaces; these never
            // match a list line and come out as a bare space.
            string[] sing = mine.Split(' ');
            // Both lists are read in full and closed before the loop, once per call.
            StreamReader happy = new StreamReader("happywords.txt");
            StreamReader sad = new StreamReader("sadwords.txt");
            string happys = happy.ReadToEnd();
            string sads = sad.ReadToEnd();
            happy.Close();
            sad.Close();
            string ret = "";

            foreach (string inx in sing)
            {
                // Only the file text is lowercased, so a token with capitals rarely matches.
                if (inlist(sads.ToLower(), inx))
                {
                    // A word in both lists is kept, while one only in the sad list is masked.
                    // Example: with "bad" only in sadwords.txt, "so bad" becomes "so <!ALERT!~sad
                    // txt~!ALERT!> ".
                    if (inlist(happys.ToLower(), inx))
                    {
                        ret += inx + " ";
                    }
                    else
                    {
                        ret += "<!ALERT!~sad txt~!ALERT!> ";
                    }
                }
                else
                {
                    ret += inx + " ";
                }
            }
            // Split always yields at least one token, so the result always ends with a space.
            return ret;
        }

        /// <summary>
        /// Mirror of hapout with the lists swapped: a word found only in the happy list is masked.
        /// </summary>
        public string sadout()
        {
            string mine = textBox1.Text;
            string[] sing = mine.Split(' ');
            StreamReader sad = new StreamReader("sadwords.txt");
            StreamReader happy = new StreamReader("happywords.txt");
            string happys = happy.ReadToEnd();
            string sads = sad.ReadToEnd();
            happy.Close();
            sad.Close();
            string ret = "";

            foreach (string inx in sing)
            {
                if (inlist(happys.ToLower(), inx))
                {
                    if (inlist(sads.ToLower(), inx))
                    {
                        ret += inx + " ";
                    }
                    else
                    {
                        ret += "<!ALERT!~happy txt~!ALERT!> ";
                    }
                }
                else
                {
                    ret += inx + " ";
                }
            }
            return ret;
        }

        public string neutout()
        {
            string philos = textBox1.Text;
            string[] philo = philos.Split(' ');
            StreamReader neut = new StreamReader("neutralwords.txt");
            StreamReader happy = new StreamReader("happywords.txt");
            StreamReader sad = new StreamReader("sadwords.txt");
            string happys = happy.ReadToEnd();
            string sads = sad.ReadToEnd();
            string neutstuf = neut.ReadToEnd();
            happy.Close();
            sad.Close();
            neut.Close();
            string ret = "";

            foreach (string askim in philo)
            {
                // A word is masked when it is in either emotion list but not in the neutral list;
                // words in none of the lists pass through.
                if (inlist(happys.ToLower(), askim) || inlist(sads.ToLower(), askim))
                {
                    if (inlist(neutstuf.ToLower(), askim))
                    {
                        ret += askim + " ";
                    }
                    else
                    {
                        ret += "<!ALERT!~happy/sad txt~!ALERT!> ";
                    }
                }
                else
                {
                    ret += askim + " ";
                }
            }
            return ret;
        }

        /// <summary>
        /// A whole-sentence hit in sadsent.txt sets the score to 1000000, which outweighs any word
        /// count, so a remembered sentence wins its category. Only the file is lowercased, so the
        /// typed sentence must have no capitals to match.
        /// </summary>
        public int sadchecker(string xy)
        {
            string[] ben = xy.Split(' ');
            int ret = 0;

            StreamReader repeat = new StreamReader("sadsent.txt");
            string repet = repeat.ReadToEnd();
            if (inlist(repet.ToLower(), xy))
            {
                // Example: a saved sentence with two listed words scores 1000002.
                ret = 1000000;
            }
            repeat.Close();


            // The second argument turns on byte-order-mark detection for the encoding.
            StreamReader selse = new StreamReader("sadwords.txt", true);
            string key = selse.ReadToEnd();
            // Each token found in the word list adds 1; repeated tokens count again.
            foreach (string ahh in ben)
            {
                if (inlist(key.ToLower(), ahh))
                {
                    ret++;
                }
            }
            selse.Close();

            return ret;
        }

        public int happychecker(string xy)
        {
            string[] ben = xy.Split(' ');
            int ret = 0;

            StreamReader repeat = new StreamReader("happysent.txt");
            string repet = repeat.ReadToEnd();
            // Here the sentence file is compared as stored, so the typed sentence must match a
            // saved line exactly, case included.
            if (inlist(repet, xy))
            {
                ret = 1000000;
            }

            repeat.Close();
            StreamReader selse = new StreamReader("happywords.txt");
            string key = selse.ReadToEnd();
            foreach (string ahh in ben)
            {
                if (inlist(key.ToLower(), ahh))
                {
                    ret++;
                }
            }
            selse.Close();
            return ret;
        }

        public int neutralchecker(string xy)
        {
            string[] ben = xy.Split(' ');
            int ret = 0;


            StreamReader repeat = new StreamReader("neutsent.txt");
            string repet = repeat.ReadToEnd();
            // Neither neutral file is lowercased before matching, here or in the word loop below.
            if (inlist(repet, xy))
            {
                ret = 1000000;
            }
            repeat.Close();


            StreamReader selse = new StreamReader("neutralwords.txt");
            string key = selse.ReadToEnd();
            foreach (string ahh in ben)
            {
                if (inlist(key, ahh))
                {
                    ret++;
                }
            }
            selse.Close();

            return ret;
        }

        public void happyadder()
        {
            string wow = textBox1.Text;
            // Unlike the out methods, this split drops empty tokens, so no blank word lines are
            // written.
            string[] wows = wow.Split(new char[] { ' ' }, StringSplitOptions.RemoveEmptyEntries);
            StreamWriter repeat = new StreamWriter("happysent.txt", true);
            // The whole input is saved as one line first, so the same sentence typed again gets
            // the 1000000 bonus in happychecker.
            repeat.WriteLine(textBox1.Text);
            repeat.Close();
            foreach (string haha in wows)
            {
                StreamReader ehe = new StreamReader("happywords.txt");
                // A word is added only if it is not already in the file; the file is read again for
                // every word, so a duplicate within one input is written only once.
                if (inlist(ehe.ReadToEnd().ToLower(), haha.ToLower()))
                {
                    ehe.Close();
                }
                else
                {
                    // The reader is closed before the append writer opens the same file.
                    ehe.Close();
                    StreamWriter hehe = new StreamWriter("happywords.txt", true);
                    // Stored lowercase so the lowercased check above finds it next time.
                    hehe.WriteLine(haha.ToLower());
                    hehe.Close();
                }
            }
        }
        
        public void sadadder()
        {
            string wow = textBox1.Text;
            string[] wows = wow.Split(new char[] { ' ' }, StringSplitOptions.RemoveEmptyEntries);
            StreamWriter repeat = new StreamWriter("sadsent.txt", true);
            // Saves the sentence for sadchecker's whole-sentence bonus.
            repeat.WriteLine(textBox1.Text);
            repeat.Close();
            foreach (string haha in wows)
            {
                StreamReader ehe = new StreamReader("sadwords.txt");
                if (inlist(ehe.ReadToEnd().ToLower(), haha.ToLower()))
                {
                    ehe.Close();
                }
                else
                {
                    ehe.Close();
                    StreamWriter hehe = new StreamWriter("sadwords.txt", true);
                    hehe.WriteLine(haha.ToLower());
                    hehe.Close();
                }
            }
        }

        public void neutadder()
        {
            string wow = textBox1.Text;
            string[] wows = wow.Split(new char[] { ' ' }, StringSplitOptions.RemoveEmptyEntries);
            StreamWriter repeat = new StreamWriter("neutsent.txt", true);
            // Saves the sentence for neutralchecker's whole-sentence bonus.
            repeat.WriteLine(textBox1.Text);
            repeat.Close();
            foreach (string haha in wows)
            {
                StreamReader ehe = new StreamReader("neutralwords.txt");
                if (inlist(ehe.ReadToEnd().ToLower(), haha.ToLower()))
                {
                    ehe.Close();
                }
                else
                {
                    ehe.Close();
                    StreamWriter hehe = new StreamWriter("neutralwords.txt", true);
                    hehe.WriteLine(haha.ToLower());
                    hehe.Close();
                }
            }
        }

        public string answer()
        {
            // Always returns the same constant text.
            return "IDK";
        }

        public void loginqa()
        {

        }
        #endregion
        #region answerer
        private void button1_Click(object sender, RoutedEventArgs e)
        {
            // Contains tests for substrings, so any word holding "is", such as "this", also takes
            // this branch.
            if ((textBox1.Text.Contains("is")) || (textBox1.Text.Contains("=")))
            {
                this.loginqa();
            }

            // Scores the sentence (learning it where a rival comes close) and shows it as the
            // matching method marks it; a tie shows it as typed.
            switch (this.analyzer())
            {
                case 0:
                    textBlock1.Text = sadout();
                    break;
                case 1:
                    textBlock1.Text = neutout();
                    break;
                case 2:
                    textBlock1.Text = hapout();
                    break;
                default:
                    textBlock1.Text = textBox1.Text;
                    break;
            }

            // Cleared only after the switch, because the out methods, and the adders called
            // through analyzer, read textBox1.Text.
            textBox1.Text = "";
        }

        public int analyzer()
        {
            int chekker = sadchecker(textBox1.Text);
            int neutralchek = neutralchecker(textBox1.Text);
            int happychek = happychecker(textBox1.Text);
            // Each branch needs a strict win over both rivals, and any tie for the top, including
            // all three at 0, falls through to 3. A winner is greater than a rival of at least 0,
            // so it is at least 1 and the divisions below never divide by zero.
            if (chekker > neutralchek && chekker > happychek)
            {
                // When a rival score reaches more than 60% of the winner, the input is learned
                // into the winner's files. Example: sad 5 and happy 4 gives 0.8, so the sad files
                // grow.
                if ((double)happychek / chekker > .6 || (double)neutralchek / chekker > .6)
                {
                    // A remembered sentence scoring 1000002 against a rival with 3 gives a ratio
                    // near 0.000003, so that sentence is not learned again.
                    sadadder();
                }
                return 0;
            }
            else if (neutralchek > chekker && neutralchek > happychek)
            {
                // Example: neutral 3 and sad 2 give about 0.67, so neutadder runs, while neutral 5
                // and sad 3 give exactly 0.6, which is not above the limit.
                if ((double)happychek / neutralchek > .6 || (double)chekker / neutralchek > .6)
                {
                    neutadder();
                }
                return 1;
            }
            else if (happychek > chekker && happychek > neutralchek)
            {
                if ((double)chekker / happychek > .6 || (double)neutralchek / happychek > .6)
                {
                    happyadder();
                }
                return 2;
            }
            else
            {
                // Reaches the default case in button1_Click, which shows the text unchanged.
                return 3;
            }

        }
        #endregion
    }
}
