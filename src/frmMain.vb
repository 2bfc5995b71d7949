''' <summary>
''' Shows USB storage status from the USBSTOR service's Start value, read once at load, and opens
''' modal dialogs to switch it or change the password; both switch buttons share one handler and one
''' frmPwd dialog.
''' </summary>
Public Class frmMain

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim key As String = "HKEY_LOCAL_MACHINE\System\CurrentControlSet\Services\USBSTOR"
        ' Only 4 reads as Disabled; 3, any other number or a missing value (Nothing, which does
        ' not equal 4) shows Enabled.
        If My.Computer.Registry.GetValue(key, "Start", Nothing) = 4 Then
            lblStatus.Text = "Disabled"
        Else
            lblStatus.Text = "Enabled"
        End If
    End Sub

    Private Sub btnUSB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisable.Click, btnEnable.Click
        ' The dialog is captioned with the clicked button's text, so it shows which of the two
        ' buttons opened it.
        frmPwd.grpPwd.Text = CType(sender, Button).Text
        frmPwd.ShowDialog()
        'The dialogs end by Dispose, and Mono enables this window again only when a dialog closes.
        Enabled = True
    End Sub

    Private Sub btnChangePwd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangePwd.Click
        frmPwdChange.ShowDialog()
        Enabled = True
    End Sub
End Class
