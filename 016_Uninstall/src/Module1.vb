' Starts Windows Installer for one fixed product code and exits without waiting.
Imports System
Imports System.Diagnostics

Module Module1
    <STAThread>
    Sub main()
        ' uninstall
        Process.Start("MsiExec.exe", "/I{48BF9D21-AA4E-4D54-95A3-40F5F9CCF386}")
    End Sub

End Module
