''' <summary>
''' Changes the stored password in three steps. The new entry must match its retype, and ReadKey
''' must find that the current entry matches the registry "Log" value. Only then does WriteKey store
''' the new text under the same current-user key that frmPwd reads. The booPwd flag first holds the
''' result of that check, then whether the write succeeded, so success is reported only when both
''' hold.
''' </summary>
Public Class frmPwdChange

    Dim booPwd As Boolean
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If txtPwdNew.Text <> txtPwdRe.Text Then
            MsgBox("Mismatch! Re-enter your new password.")
            txtPwdRe.Clear()
            txtPwdRe.Focus()
        Else
            ReadKey()
            If booPwd Then
                WriteKey()
                ' WriteKey clears booPwd only when the write throws; its error has already been
                ' shown, so the form stays open without the success message.
                If Not booPwd Then Exit Sub
            Else
                MsgBox("Wrong! Re-enter your current password.")
                txtPwdCurr.Clear()
                txtPwdCurr.Focus()
                Exit Sub
            End If
            MsgBox("Password successfully changed.")
            Dispose()
        End If
    End Sub

    Private Sub ReadKey()
        Try
            Dim key As String = "HKEY_CURRENT_USER\SOFTWARE\JalleraSuite\PrireNo"
            Dim pwd As String = My.Computer.Registry.GetValue(key, "Log", Nothing)
            If pwd = txtPwdCurr.Text Then
                booPwd = True
            Else
                booPwd = False
            End If
        Catch ex As Exception
            ' If the read throws, booPwd keeps its previous value.
            MsgBox("Error No " & Err.Number & ":" & Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteKey()
        Dim key As Microsoft.Win32.RegistryKey
        key = Microsoft.Win32.Registry.CurrentUser
        Try
            Dim subKey As Microsoft.Win32.RegistryKey
            subKey = key.OpenSubKey("SOFTWARE\JalleraSuite\PrireNo", True)
            If subKey Is Nothing Then
                subKey = key.CreateSubKey("SOFTWARE\JalleraSuite\PrireNo")
            End If
            ' With no kind given, the text is stored as a string value, the same value ReadKey and
            ' frmPwd compare against.
            subKey.SetValue("Log", txtPwdNew.Text)
            subKey.Close()
        Catch ex As Exception
            MsgBox("Error No " & Err.Number & ":" & Err.Description, MsgBoxStyle.Critical)
            booPwd = False
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub
End Class
