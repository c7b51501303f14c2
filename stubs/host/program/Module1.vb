' Stands in for the Windows programs the parts start by name (cmd, net, sc, regsvr32, rundll32, explorer, MsiExec,
' notepad, sfc, chkntfs, control panel applets, dfrg.msc): records the command line it was given in $HOME/host-programs.log
' and exits 0, without doing anything else. Started as "HostProgram.exe <name> <arguments…>" by the script of that name.
Imports System.IO

Module Module1

    Function Main(ByVal args() As String) As Integer
        File.AppendAllText(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "host-programs.log"), _
                           String.Join(" ", args.Select(Function(a) If(a.Contains(" "), """" & a & """", a))) & vbLf)
        Return 0
    End Function

End Module
