using Microsoft.VisualBasic;
using System.Configuration;
using System.Diagnostics;

namespace LinqToEntitiesDemo.My
{
	[global::System.ComponentModel.EditorBrowsable(global::System.ComponentModel.EditorBrowsableState.Advanced)]
	[global::System.CodeDom.Compiler.GeneratedCode("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0")]
	internal sealed class MySettings : global::System.Configuration.ApplicationSettingsBase {
		
		private static MySettings defaultInstance = ((MySettings)(global::System.Configuration.SettingsBase.Synchronized(new MySettings())));
		
		public static MySettings Default {
			get {
				return defaultInstance;
			}
		}
	}
}

namespace LinqToEntitiesDemo.My
{
	[HideModuleName()]
	[DebuggerNonUserCode()]
	[Microsoft.VisualBasic.CompilerServices.StandardModule()]
	internal sealed class MySettingsProperty
	{
		[global::System.ComponentModel.Design.HelpKeyword("My.Settings")]
		internal static global::LinqToEntitiesDemo.My.MySettings Settings {
            get {
                global::LinqToEntitiesDemo.My.MySettings settings = global::LinqToEntitiesDemo.My.MySettings.Default;
                return settings;
            }
		}
	}

}
