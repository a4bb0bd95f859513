' Stand-in for the VB runtime's ChDrive (Microsoft.VisualBasic.FileSystem.ChDrive), which fails
' under Mono on Linux ("Drive 'W' not found"): there are no drive letters here. Compiled into
' ECardModul, so it is a member of the program's own namespace and the program's call finds it
' before the runtime's. The ChDir before the call has already changed into the folder, so there
' is nothing left to change.
Module DriveStandIn

    Public Sub ChDrive(Drive As String)
    End Sub

End Module
