/*
 * Signals a machine-wide named event once startup work has reached Loaded priority, releasing
 * anything waiting on that name.
 */
using System.Threading;
using System.Windows;
using System.Windows.Threading;

namespace SplashScreenTester
{
    /// <summary>
    /// Interaction logic for App.xaml
    /// </summary>
    public partial class App : Application
    {
        protected override void OnStartup(StartupEventArgs e)
        {
            // close splash screen after main window has loaded
            Dispatcher.CurrentDispatcher.BeginInvoke(
                DispatcherPriority.Loaded, new DispatcherOperationCallback(c => { CloseSplashScreen(); return null; }), this);

            // The callback queued above runs only after this method returns and the dispatcher
            // reaches Loaded priority.
            base.OnStartup(e);
        }

        private void CloseSplashScreen()
        {
            // Opens the named event if it exists, or creates it unsignaled; manual reset keeps it
            // signaled for every waiter.
            using (EventWaitHandle ewh =
                new EventWaitHandle(false, EventResetMode.ManualReset, "CloseSplashScreenEventSplashScreenStarter"))
            {
                ewh.Set();
            }
        }
    }
}
