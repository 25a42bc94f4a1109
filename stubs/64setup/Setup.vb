' Stand-in for 64setup.exe, the installer's first-start helper that runs elevated on Windows.
' It writes the machine-wide values that Windows and the installer hold and the program reads:
' the registered owner (a page's creator) and the version ID (the update check's address).
Imports Microsoft.Win32

Module Setup
    Sub Main()
        Using windows As RegistryKey = Registry.LocalMachine.CreateSubKey("Software\Microsoft\Windows NT\CurrentVersion")
            If windows.GetValue("RegisteredOwner") Is Nothing Then
                windows.SetValue("RegisteredOwner", Environment.UserName)
            End If
        End Using
        Using haruka As RegistryKey = Registry.LocalMachine.CreateSubKey("Software\DALDEZA\Shinkansen\Haruka")
            haruka.SetValue("Version ID", "2119")
        End Using
    End Sub
End Module
