/*
 * Runs the main glass window and a system-tray icon, and opens an asker window at random
 * intervals. The constructor builds the tray icon and its menu, whose items open the talker,
 * settings and About windows or ask before exiting; double-clicking the icon brings this window
 * back. Window_Loaded extends the glass frame and starts timer1, and each tick opens an asker and
 * draws a new interval. The real field ties the exit paths to stopit: a close goes through only
 * after real is set to 1, otherwise it is cancelled and the window minimized.
 */
using System;
using System.ComponentModel;
using System.Runtime.InteropServices;
using System.Windows;
using System.Windows.Interop;
using System.Windows.Media;
using System.Windows.Threading;

namespace SmallTalker
{
    /// <summary>
    /// Interaction logic for aero.xaml
    /// </summary>
    public partial class aero : Window
    {
        /// <summary>
        /// The field order must match the native MARGINS structure, because it is passed by
        /// reference to DwmExtendFrameIntoClientArea.
        /// </summary>
        [StructLayout(LayoutKind.Sequential)]
        private struct MARGINS
        {
            public int cxLeftWidth;      // width of left border that retains its size
            public int cxRightWidth;     // width of right border that retains its size
            public int cyTopHeight;      // height of top border that retains its size
            public int cyBottomHeight;   // height of bottom border that retains its size
        }
        /// <summary>
        /// Returns an HRESULT that is ignored here; where DwmApi.dll or its entry point is missing
        /// the call throws, which lands in Window_Loaded's catch.
        /// </summary>
        [DllImport("DwmApi.dll")]
        private static extern int DwmExtendFrameIntoClientArea(IntPtr hwnd, ref MARGINS pMarInset);

        public DispatcherTimer timer1 = new DispatcherTimer();
        /// <summary>
        /// The tray icon is made visible in the constructor, so the program stays reachable while
        /// this window is minimized.
        /// </summary>
        private System.Windows.Forms.NotifyIcon notifyIcon = new System.Windows.Forms.NotifyIcon();
        private System.Windows.Forms.ContextMenu contmen = new System.Windows.Forms.ContextMenu();
        /// <summary>
        /// Stays 0 while a close should only minimize; set to 1 just before Close when the user
        /// really exits, and stopit checks it.
        /// </summary>
        private int real = 0;

        public aero()
        {
            InitializeComponent();
            notifyIcon.Icon = System.Drawing.SystemIcons.Application;
            notifyIcon.Text = "SmallTalker";
            contmen.MenuItems.Add("Talk", showdtalk);
            contmen.MenuItems.Add("Settings", settingshow);
            contmen.MenuItems.Add("About", aboutclick);
            contmen.MenuItems.Add("Exit", aero_Click);
            notifyIcon.ContextMenu = contmen;
            notifyIcon.DoubleClick += shower;
            notifyIcon.Visible = true;
        }

        private void Window_Loaded(object sender, RoutedEventArgs e)
        {
            try
            {
                WindowInteropHelper wih = new WindowInteropHelper(this);
                IntPtr hwnd = wih.Handle;
                // A fully transparent background lets the extended glass show through the WPF
                // content.
                HwndSource.FromHwnd(hwnd).CompositionTarget.BackgroundColor = Color.FromArgb(0, 0, 0, 0);
                MARGINS margins = new MARGINS();

                // -1 on every side tells DWM to extend the glass over the whole client area.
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
                // A major version below 6 means no DWM glass, so a solid brush replaces the
                // transparent look.
                if (Environment.OSVersion.Version.Major < 6)
                {
                    this.Background = Brushes.Honeydew;
                }

                // Next excludes its upper bound, so the first interval is 10 to 999 seconds, at
                // most about 16.6 minutes.
                timer1.Interval = new TimeSpan(0, 0, RandomNumber(10, 1000));
                timer1.Tick += new EventHandler(timer1_tick);
                timer1.IsEnabled = true;
            }
            catch
            {
                MessageBox.Show("error setup");
                this.Close();
            }
        }

        private void aero_Click(object sender, EventArgs e)
        {
            if (MessageBox.Show("Are you sure you want to exit?", "Really?", MessageBoxButton.YesNo, MessageBoxImage.Exclamation) == MessageBoxResult.Yes)
            {
                // Set before Close so that stopit lets this close through instead of cancelling
                // it.
                real = 1;
                this.Close();
            }
        }

        private void aboutclick(object sender, EventArgs e)
        {
            About about = new About();
            about.Show();
        }

        private void timer1_tick(object sender, EventArgs e)
        {
            asker ask = new asker();
            ask.Show();
            // A fresh interval is drawn on every tick, so the gaps between askers vary.
            timer1.Interval = new TimeSpan(0, 0, RandomNumber(10, 1000));
        }

        private int RandomNumber(int min, int max)
        {
            try
            {
                Random random = new Random();
                return random.Next(min, max);
            }
            catch
            {
                MessageBox.Show("BA HUMBUG! I will not show u that! Were sorry, but SAL is acting a little selfish... any way, if you have extra time could you tell the team 'error: ran#'? Thnx a lot! See you later...");
                this.Close();
                return 0;
            }
        }

        private void button2_Click(object sender, RoutedEventArgs e)
        {
            talker talk = new talker();
            talk.Show();
        }

        private void settingshow(object sender, EventArgs e)
        {
            settings set = new settings();
            set.Show();
        }

        private void button3_Click(object sender, RoutedEventArgs e)
        {
            // The button's own caption holds the paused state, so the caption and timer1.IsEnabled
            // are always switched together.
            if (button3.Content.ToString() == "Pause")
            {
                timer1.IsEnabled = false;
                button3.Content = "Play";
            }
            else
            {
                timer1.IsEnabled = true;
                button3.Content = "Pause";
            }
        }

        private void showdtalk(object sender, EventArgs e)
        {
            talker talk = new talker();
            talk.Show();
        }

        private void button1_Click(object sender, RoutedEventArgs e)
        {
            this.WindowState = WindowState.Minimized;
        }

        private void shower(object sender, EventArgs e)
        {
            this.ShowInTaskbar = true;
            this.WindowState = WindowState.Normal;
        }

        private void stopit(object sender, CancelEventArgs e)
        {
            if (real == 0)
            {
                // Any close that did not come through an exit path becomes a minimize, keeping the
                // timer running.
                e.Cancel = true;
                this.WindowState = WindowState.Minimized;
            }
        }

        private void button1_Click_1(object sender, RoutedEventArgs e)
        {
            // Exits at once by setting real, without the confirmation the tray menu's Exit asks
            // for.
            real = 1;
            this.Close();
        }
    }
}
