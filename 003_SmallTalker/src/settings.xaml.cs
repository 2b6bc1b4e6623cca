using System.Windows;

namespace SmallTalker
{
    /// <summary>
    /// Interaction logic for settings.xaml: shows the timesasked setting.
    /// </summary>
    public partial class settings : Window
    {
        public settings()
        {
            InitializeComponent();
        }

        private void Window_Loaded(object sender, RoutedEventArgs e)
        {
            textBlock1.Text = "Questions asked: " + Properties.Settings.Default.timesasked;
        }
    }
}
