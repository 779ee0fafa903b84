/*
 * Modal password prompt: OK closes it with a true result only when the typed text matches a fixed
 * string, otherwise an error element is shown; Cancel closes it with false.
 */
using System.Windows;
using System.Windows.Controls;

namespace CoilGenerator
{
    /// <summary>
    /// Interaction logic for DeveloperTools.xaml
    /// </summary>
    public partial class DeveloperTools : Window
    {
        public DeveloperTools()
        {
            InitializeComponent();
        }

        private void okButton_Click(object sender, RoutedEventArgs e)
        {
            // Exact, case-sensitive comparison; a wrong entry leaves the dialog open.
            if (PassB.Text == "<DEV_TOOLS_PASSWORD>")
            {
                this.DialogResult = true;
                return;
            }
            else IncP.Visibility = Visibility.Visible;
        }

        private void CancelButton_Click(object sender, RoutedEventArgs e)
        {
            this.DialogResult = false;
        }
    }
}
