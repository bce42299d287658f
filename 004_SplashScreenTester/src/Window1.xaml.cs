using System.Windows;
using System.Windows.Controls;

namespace SplashScreenTester
{
    /// <summary>
    /// Interaction logic for Window1.xaml
    /// </summary>
    public partial class Window1 : Window
    {
        /// <summary>
        /// Built from StartupUri in App.xaml; loading it triggers the splash close.
        /// </summary>
        public Window1()
        {
            InitializeComponent();
        }
    }
}
