namespace DotNetCopy.My {
    [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0")]
    internal sealed class MySettings : global::System.Configuration.ApplicationSettingsBase {
        private static bool addedHandler;
        private static MySettings defaultInstance = ((MySettings)(global::System.Configuration.ApplicationSettingsBase.Synchronized(new MySettings())));
        private static object addedHandlerLockObject = new object();
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        public MySettings() {
        }
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
        private static void AutoSaveSettings(object sender, global::System.EventArgs e) {
            if (global::DotNetCopy.My.MyProject.Application.SaveMySettingsOnExit) {
                MySettingsProperty.Settings.Save();
            }
        }
        public static MySettings Default {
            get {
                if ((addedHandler == false)) {
                    lock (addedHandlerLockObject) {
                        if ((addedHandler == false)) {
                            global::DotNetCopy.My.MyProject.Application.Shutdown += new global::Microsoft.VisualBasic.ApplicationServices.ShutdownEventHandler(MySettings.AutoSaveSettings);
                            addedHandler = true;
                        }
                    }
                }
                return defaultInstance;
            }
        }
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.Configuration.UserScopedSettingAttribute()]
        [global::System.Configuration.DefaultSettingValueAttribute("False")]
        public bool Option_NeverOverwriteFiles {
            get {
                return global::Microsoft.VisualBasic.CompilerServices.Conversions.ToBoolean(this["Option_NeverOverwriteFiles"]);
            }
            set {
                this["Option_NeverOverwriteFiles"] = value;
            }
        }
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.Configuration.UserScopedSettingAttribute()]
        [global::System.Configuration.DefaultSettingValueAttribute("True")]
        public bool Option_OnlyOverwriteIfOlder {
            get {
                return global::Microsoft.VisualBasic.CompilerServices.Conversions.ToBoolean(this["Option_OnlyOverwriteIfOlder"]);
            }
            set {
                this["Option_OnlyOverwriteIfOlder"] = value;
            }
        }
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.Configuration.UserScopedSettingAttribute()]
        [global::System.Configuration.DefaultSettingValueAttribute("True")]
        public bool Option_EnableBackupHistory {
            get {
                return global::Microsoft.VisualBasic.CompilerServices.Conversions.ToBoolean(this["Option_EnableBackupHistory"]);
            }
            set {
                this["Option_EnableBackupHistory"] = value;
            }
        }
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.Configuration.UserScopedSettingAttribute()]
        [global::System.Configuration.DefaultSettingValueAttribute("5")]
        public int Option_HistoryLevels {
            get {
                return global::Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(this["Option_HistoryLevels"]);
            }
            set {
                this["Option_HistoryLevels"] = value;
            }
        }
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.Configuration.UserScopedSettingAttribute()]
        [global::System.Configuration.DefaultSettingValueAttribute("True")]
        public bool Option_OnCopyErrorContinue {
            get {
                return global::Microsoft.VisualBasic.CompilerServices.Conversions.ToBoolean(this["Option_OnCopyErrorContinue"]);
            }
            set {
                this["Option_OnCopyErrorContinue"] = value;
            }
        }
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.Configuration.UserScopedSettingAttribute()]
        [global::System.Configuration.DefaultSettingValueAttribute("True")]
        public bool Option_CopySystemFiles {
            get {
                return global::Microsoft.VisualBasic.CompilerServices.Conversions.ToBoolean(this["Option_CopySystemFiles"]);
            }
            set {
                this["Option_CopySystemFiles"] = value;
            }
        }
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.Configuration.UserScopedSettingAttribute()]
        [global::System.Configuration.DefaultSettingValueAttribute("True")]
        public bool Option_CopyHiddenFiles {
            get {
                return global::Microsoft.VisualBasic.CompilerServices.Conversions.ToBoolean(this["Option_CopyHiddenFiles"]);
            }
            set {
                this["Option_CopyHiddenFiles"] = value;
            }
        }
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.Configuration.UserScopedSettingAttribute()]
        [global::System.Configuration.DefaultSettingValueAttribute("True")]
        public bool Option_CopyFoldersRecursive {
            get {
                return global::Microsoft.VisualBasic.CompilerServices.Conversions.ToBoolean(this["Option_CopyFoldersRecursive"]);
            }
            set {
                this["Option_CopyFoldersRecursive"] = value;
            }
        }
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.Configuration.UserScopedSettingAttribute()]
        [global::System.Configuration.DefaultSettingValueAttribute("-1, -1")]
        public global::System.Drawing.Point frmMain_LastPosition {
            get {
                object value = this["frmMain_LastPosition"];
                return ((value == null) ? default(global::System.Drawing.Point) : ((global::System.Drawing.Point)(value)));
            }
            set {
                this["frmMain_LastPosition"] = value;
            }
        }
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.Configuration.UserScopedSettingAttribute()]
        [global::System.Configuration.DefaultSettingValueAttribute("620, 460")]
        public global::System.Drawing.Size frmMain_LastSize {
            get {
                object value = this["frmMain_LastSize"];
                return ((value == null) ? default(global::System.Drawing.Size) : ((global::System.Drawing.Size)(value)));
            }
            set {
                this["frmMain_LastSize"] = value;
            }
        }
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.Configuration.UserScopedSettingAttribute()]
        [global::System.Configuration.DefaultSettingValueAttribute("True")]
        public bool Option_AutoSaveProtocol {
            get {
                return global::Microsoft.VisualBasic.CompilerServices.Conversions.ToBoolean(this["Option_AutoSaveProtocol"]);
            }
            set {
                this["Option_AutoSaveProtocol"] = value;
            }
        }
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.Configuration.UserScopedSettingAttribute()]
        [global::System.Configuration.DefaultSettingValueAttribute("True")]
        public bool Option_BackupInHiddenFiles {
            get {
                return global::Microsoft.VisualBasic.CompilerServices.Conversions.ToBoolean(this["Option_BackupInHiddenFiles"]);
            }
            set {
                this["Option_BackupInHiddenFiles"] = value;
            }
        }
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.Configuration.UserScopedSettingAttribute()]
        [global::System.Configuration.DefaultSettingValueAttribute("")]
        public string Option_AutoSaveProtocolPath {
            get {
                return global::Microsoft.VisualBasic.CompilerServices.Conversions.ToString(this["Option_AutoSaveProtocolPath"]);
            }
            set {
                this["Option_AutoSaveProtocolPath"] = value;
            }
        }
    }
}

namespace DotNetCopy.My {
    [global::Microsoft.VisualBasic.HideModuleNameAttribute()]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [global::Microsoft.VisualBasic.CompilerServices.StandardModuleAttribute()]
    internal sealed class MySettingsProperty {
        [global::System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")]
        internal static global::DotNetCopy.My.MySettings Settings {
            get {
                return global::DotNetCopy.My.MySettings.Default;
            }
        }
    }
}
