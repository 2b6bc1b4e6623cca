using System;
using System.Windows;

namespace SmallTalker
{
    /// <summary>
    /// Interaction logic for asker.xaml: shows one of salnxt's small-talk lines and counts the
    /// question in the timesasked setting.
    /// </summary>
    public partial class asker : Window
    {
        public asker()
        {
            InitializeComponent();
        }

        private void Window_Loaded(object sender, RoutedEventArgs e)
        {
            // Next excludes its upper bound, so the line is 1 or 2.
            textBlock1.Text = salnxt.smalltalker.asker(new Random().Next(1, 3));
            Properties.Settings.Default.timesasked++;
            Properties.Settings.Default.Save();
        }
    }
}
