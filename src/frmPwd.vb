''' <summary>
''' Checks the typed password against the one stored in the current user's registry, then sets the
''' USBSTOR service Start value under HKEY_LOCAL_MACHINE to switch USB mass storage off or on. The
''' group box caption decides which of the two is done. btnOK_Click calls ReadPwd, which sets the
''' shared booPwd flag, and only on a match runs disableUSB or enableUSB and then closes the form.
''' Both of those routines update frmMain's status label and report any failure in a message box.
''' </summary>
Public Class frmPwd

    Dim booPwd, booOK As Boolean
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ReadPwd()
        ' On a mismatch the form stays open with focus back on the password box, so the user can
        ' retry.
        If booPwd = False Then
            MsgBox("Wrong password!!!")
            txtPwd.Focus()
        Else
            ' Only the exact caption "Disable USB" disables; any other caption enables.
            If grpPwd.Text = "Disable USB" Then
                disableUSB()
            Else
                enableUSB()
            End If
            ' The form closes even if the registry write failed, since failures are only reported
            ' by a message box.
            Dispose()
        End If
    End Sub

    Private Sub ReadPwd()
        Try
            Dim key As String = "HKEY_CURRENT_USER\SOFTWARE\JalleraSuite\PrireNo"
            ' GetValue takes the full hive path and returns the given default, Nothing, when the
            ' key or the "Log" value is absent.
            Dim pwd As String = My.Computer.Registry.GetValue(key, "Log", Nothing)
            If pwd = txtPwd.Text Then
                booPwd = True
            Else
                booPwd = False
            End If
        Catch ex As Exception
            ' If the read throws, booPwd keeps its previous value, which is False on first use.
            MsgBox(Err.Number & ":" & Err.Description)
        End Try
    End Sub

    Private Sub disableUSB()
        Dim key As Microsoft.Win32.RegistryKey
        key = Microsoft.Win32.Registry.LocalMachine
        Try
            Dim subKey As Microsoft.Win32.RegistryKey
            subKey = key.OpenSubKey("System\CurrentControlSet\Services\USBSTOR", True)
            If subKey Is Nothing Then
                ' CreateSubKey returns a writable key, so SetValue below works whether the key
                ' existed or not.
                subKey = key.CreateSubKey("System\CurrentControlSet\Services\USBSTOR")
            End If
            ' A Start value of 4 marks the USB storage service as disabled, so Windows does not
            ' load it for newly attached drives.
            subKey.SetValue("Start", "4", Microsoft.Win32.RegistryValueKind.DWord)
            subKey.Close()
            key.Close()
            frmMain.lblStatus.Text = "Disabled"
            MsgBox("USB has been disabled. Remove any flash drive if any.")
        Catch ex As Exception
            MsgBox("Error No:" & Err.Number & ":" & Err.Description & vbCrLf & "Disable User Account Control (UAC) to use this software.", MsgBoxStyle.Critical)
            booOK = False
        End Try
    End Sub

    Private Sub enableUSB()
        Dim key As Microsoft.Win32.RegistryKey
        key = Microsoft.Win32.Registry.LocalMachine
        Try
            Dim subKey As Microsoft.Win32.RegistryKey
            subKey = key.OpenSubKey("System\CurrentControlSet\Services\USBSTOR", True)
            If subKey Is Nothing Then
                subKey = key.CreateSubKey("System\CurrentControlSet\Services\USBSTOR")
            End If
            ' A Start value of 3 sets the service to demand start, so it loads when a drive is
            ' attached.
            subKey.SetValue("Start", "3", Microsoft.Win32.RegistryValueKind.DWord)
            subKey.Close()
            key.Close()
            frmMain.lblStatus.Text = "Enabled"
            MsgBox("USB has been enabled. Re-plug the flash drive if any.")
        Catch ex As Exception
            MsgBox("Error No:" & Err.Number & ":" & Err.Description & vbCrLf & "Disable User Account Control (UAC) to use this software.", MsgBoxStyle.Critical)
            booOK = False
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub
End Class
