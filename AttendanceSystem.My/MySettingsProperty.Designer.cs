namespace AttendanceSystem.My
{
    [global::Microsoft.VisualBasic.HideModuleName()]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [global::Microsoft.VisualBasic.CompilerServices.StandardModuleAttribute()]
    internal sealed class MySettingsProperty
    {
        [global::System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")]
        internal static global::AttendanceSystem.My.MySettings Settings
        {
            get
            {
                var instance = global::AttendanceSystem.My.MySettings.Default;
                return instance;
            }
        }
    }
}
