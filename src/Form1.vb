Imports ButtonExtended 'Imports command link button
Imports Microsoft.Win32 'Imports Microsoft.Win32 to allow us to change the registry
Public Class Form1

    Private Sub enable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles enable.Click
        ' Creates the Explorer key if it is absent, or opens it for writing if it is there.
        Using policies As RegistryKey = My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies", True)
            Using explorer As RegistryKey = policies.CreateSubKey("Explorer", RegistryKeyPermissionCheck.ReadWriteSubTree)
                explorer.SetValue("NoChangeStartMenu", 1, Microsoft.Win32.RegistryValueKind.DWord)
            End Using
        End Using
        'Above statement creates a new subkey if it doesn't exist already
        'and then creates a Dwordvalue with the value NoChangeStartMenu and sets the value 1
        enable.Enabled = False
        ' Only one button is active at a time, matching the stored value.
        disable.Enabled = True
        MsgBox("The change will take effect once you sign out and sign in your pc or restart explorer!", MsgBoxStyle.Information)
        'Enables the disable button, disables the enable button and displays a message
    End Sub

    Private Sub disable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles disable.Click
        ' Relies on the Explorer key made at load. Writing 0 keeps the value instead of deleting
        ' it.
        Using explorer As RegistryKey = My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", True)
            explorer.SetValue("NoChangeStartMenu", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End Using
        'Sets the value 0
        enable.Enabled = True
        disable.Enabled = False
        MsgBox("The change will take effect once you sign out and sign in your pc or restart explorer!", MsgBoxStyle.Information)
        'Disables the disable button, enables the enable button and displays a message
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Makes sure the Explorer policy key exists so the read below does not get Nothing. These
        ' keys are opened for writing, so even loading needs the right to change them.
        Using policies As RegistryKey = My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies", True)
            Using explorer As RegistryKey = policies.CreateSubKey("Explorer")
                ' A missing value reads as 0, so only a stored 1 shows the policy as on.
                If explorer.GetValue("NoChangeStartMenu", 0) = "1" Then
                    enable.Enabled = False
                    disable.Enabled = True
                Else
                    enable.Enabled = True
                    disable.Enabled = False
                End If
            End Using
        End Using
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        System.Diagnostics.Process.Start("http://www.maker.example")
    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click
        System.Diagnostics.Process.Start("http://www.partner.example")
    End Sub
End Class
