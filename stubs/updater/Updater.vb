' Stand-in for LanvaLorUpdater.exe, the maker's updater that CALVERIO's Help, Update menu item starts
' from the program's folder. Neither it nor its update server can be had: this one shows the version
' of the CALVERIO.exe beside it and says that no update source is set.
Option Strict Off
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms

Module Updater

    Sub Main()
        Dim exe As String = Path.Combine(Application.StartupPath, "CALVERIO.exe")
        Dim found As String
        If File.Exists(exe) Then
            found = "CALVERIO version " & AssemblyName.GetAssemblyName(exe).Version.ToString()
        Else
            found = "CALVERIO.exe not found in" & vbCrLf & Application.StartupPath
        End If
        MessageBox.Show(found & vbCrLf & vbCrLf & "No update source is set: updates can't be looked for.", _
                        "LanvaLor Updater", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Module
