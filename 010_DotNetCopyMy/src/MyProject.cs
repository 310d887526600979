/*
 * Supplies the program's one Windows Forms application object. MyProject builds a single
 * MyApplication when the class is first initialized and hands that same instance out through
 * Application. The object takes its user from Windows authentication.
 */
namespace DotNetCopy.My {
    /// <summary>
    /// My.Application of a Windows Forms program: settings are saved when it shuts down.
    /// </summary>
    [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("MyTemplate", "8.0.0.0")]
    internal class MyApplication : global::Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase {
        [global::System.Diagnostics.DebuggerStepThroughAttribute()]
        public MyApplication() : base(global::Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows) {
            this.SaveMySettingsOnExit = true;
        }
    }

    [global::Microsoft.VisualBasic.HideModuleNameAttribute()]
    [global::Microsoft.VisualBasic.CompilerServices.StandardModuleAttribute()]
    internal sealed class MyProject {
        /// <summary>
        /// Built by the static initializer, so every caller of Application shares this one
        /// instance.
        /// </summary>
        private static readonly MyApplication application = new MyApplication();

        internal static MyApplication Application {
            get {
                return application;
            }
        }
    }
}
