using System.CodeDom.Compiler;
using System.ComponentModel;
using System.Configuration;
using System.Diagnostics;

namespace BDGestionComercial.My
{
	[GeneratedCode("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "10.0.0.0")]
	[EditorBrowsable(EditorBrowsableState.Advanced)]
	internal sealed class MySettings : ApplicationSettingsBase
	{
		private static MySettings defaultInstance = ((MySettings)(Synchronized(new MySettings())));

		[DebuggerNonUserCode]
		public MySettings()
		{
		}

		public static MySettings Default => defaultInstance;
	}
}
