namespace LiveUpdateCopy.My {

    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("MyTemplate", "8.0.0.0")]
    internal class MyApplication : Microsoft.VisualBasic.ApplicationServices.ConsoleApplicationBase {
[System.Diagnostics.DebuggerNonUserCodeAttribute()]
public MyApplication() {
}
    }

    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("MyTemplate", "8.0.0.0")]
    internal class MyComputer : Microsoft.VisualBasic.Devices.Computer {
[System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
[System.Diagnostics.DebuggerHidden()]
public MyComputer() {
}
    }
}

namespace LiveUpdateCopy {

    [Microsoft.VisualBasic.CompilerServices.StandardModule]
    internal sealed class CopyPublicArg {
        public static string ExeFileName = "WinXP Manager.exe";
        public static string tempFileDir = System.IO.Path.GetTempPath() + "liveupdate";
    }
    
    [Microsoft.VisualBasic.CompilerServices.StandardModule]
    internal sealed class MainCopy {
        
        [System.STAThreadAttribute()]
        public static void Main(string[] comArg) {
            string Value;
            if (comArg.Length == 0) {
                Microsoft.VisualBasic.CompilerServices.ProjectData.EndApp();
            }
            try {
                Value = comArg[0];

                System.Diagnostics.Process callerProcess = System.Diagnostics.Process.GetProcessById(Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(Value));
                while (!callerProcess.HasExited) {
                    System.Windows.Forms.Application.DoEvents();
                }

            }
            catch (System.Exception ex) {
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }

            try {
                string[] files = System.IO.Directory.GetFiles(CopyPublicArg.tempFileDir);
                for (int i = 0; i < files.Length; i++) {
                    string file = files[i];
                    try {
                        string fileName = System.IO.Path.GetFileName(file);
                        System.IO.File.Copy(file, System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, fileName), true);
                    }
                    catch (System.Exception ex) {
                        Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                        System.Windows.Forms.MessageBox.Show(ex.Message);
                        Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
                    }
                }
                string[] directories = System.IO.Directory.GetDirectories(CopyPublicArg.tempFileDir, "*", System.IO.SearchOption.AllDirectories);
                for (int i = 0; i < directories.Length; i++) {
                    string sourceDir = directories[i];
                    string targetDir = sourceDir.Replace(CopyPublicArg.tempFileDir, System.Windows.Forms.Application.StartupPath);
                    if (!System.IO.Directory.Exists(targetDir)) {
                        System.IO.Directory.CreateDirectory(targetDir);
                    }
                    string[] files2 = System.IO.Directory.GetFiles(sourceDir);
                    for (int j = 0; j < files2.Length; j++) {
                        string sourceFile = files2[j];
                        string fileName = System.IO.Path.GetFileName(sourceFile);
                        System.IO.File.Copy(sourceFile, System.IO.Path.Combine(targetDir, fileName), true);
                    }
                }
                System.IO.Directory.Delete(CopyPublicArg.tempFileDir, true);
            }
            catch (System.Exception ex) {
                Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(ex);
                System.Windows.Forms.MessageBox.Show(ex.Message);
                Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
            }
            Microsoft.VisualBasic.Interaction.Shell(System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, CopyPublicArg.ExeFileName), Microsoft.VisualBasic.AppWinStyle.NormalFocus, false, -1);
            Microsoft.VisualBasic.CompilerServices.ProjectData.EndApp();
        }
    }
}

namespace LiveUpdateCopy.My {
    
    
    [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "8.0" +
        ".0.0")]
    internal sealed class MySettings : global::System.Configuration.ApplicationSettingsBase {
        private static MySettings defaultInstance = ((MySettings)(global::System.Configuration.ApplicationSettingsBase.Synchronized(new MySettings())));

        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        public MySettings() {
        }

        public static MySettings Default {
            get {
                return defaultInstance;
            }
        }
    }
}
