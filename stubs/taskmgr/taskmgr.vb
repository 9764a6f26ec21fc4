' Stand-in for the Windows Task Manager (taskmgr.exe): lists the running processes and exits.
Module taskmgr
    Sub Main()
        For Each p As Process In Process.GetProcesses()
            Console.WriteLine(p.Id.ToString.PadLeft(7) & "  " & p.ProcessName)
        Next
    End Sub
End Module
