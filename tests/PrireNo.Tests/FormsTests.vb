'Each test drives the program's own forms through the main window and the default instances,
'with HKLM in the folder that MONO_REGISTRY_PATH names.
Public Class FormsTests

    ''' <summary>
    ''' Relative to HKLM, this is the same key frmMain reads at load.
    ''' </summary>
    Const UsbKey As String = "System\CurrentControlSet\Services\USBSTOR"
    ''' <summary>
    ''' Opened under CurrentUser, not HKLM; the tests write into Log the password they later type
    ''' into the dialogs.
    ''' </summary>
    Const PwdKey As String = "SOFTWARE\JalleraSuite\PrireNo"

    Private Shared Property Start As Integer
        Get
            ' OpenSubKey returns Nothing for a missing key, so each test sets Start before reading
            ' it.
            Return Registry.LocalMachine.OpenSubKey(UsbKey).GetValue("Start")
        End Get
        Set(value As Integer)
            ' CreateSubKey makes the key if it is missing, and DWord stores the number as a
            ' registry integer.
            Registry.LocalMachine.CreateSubKey(UsbKey).SetValue("Start", value, RegistryValueKind.DWord)
        End Set
    End Property

    Private Shared Property Log As String
        Get
            Return Registry.CurrentUser.OpenSubKey(PwdKey).GetValue("Log")
        End Get
        Set(value As String)
            Registry.CurrentUser.CreateSubKey(PwdKey).SetValue("Log", value)
        End Set
    End Property

    'The main window as the program's start makes it: the default instance, shown.
    Private Shared Function ShowMain() As frmMain
        ' Show raises Load, which reads Start, so a test must set Start before calling this.
        Program.Forms.frmMain.Show()
        Return Program.Forms.frmMain
    End Function

    'Clicks the button, then, while its dialog is open, runs one step a tick and closes each message box
    'as it opens. A dialog still open when the steps run out is disposed, and counts as left open.
    Private Shared Function Click(button As Button, ParamArray steps() As Action) As Boolean
        ' nextStep is the count of steps already run; leftOpen becomes True only when a dialog had
        ' to be disposed.
        Dim nextStep As Integer = 0, leftOpen As Boolean = False
        ' A Windows Forms timer ticks on the UI thread through the dialog's modal loop, so ticks
        ' fire while PerformClick is still inside ShowDialog.
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       ' The last open form is taken as the topmost: the message
                                       ' box if one is up, otherwise the dialog.
                                       Dim top As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                                       If top.GetType().Name = "MessageBoxForm" Then
                                           top.Close()
                                       ElseIf nextStep < steps.Length Then
                                           ' The index moves on before the step runs, so if a
                                           ' message box opened by the step lets ticks fire again,
                                           ' the same step is not repeated.
                                           nextStep += 1
                                           steps(nextStep - 1)()
                                       Else
                                           ' With two steps, ticks run steps 1 and 2; a dialog
                                           ' still on top at a third dialog tick is disposed,
                                           ' which ends ShowDialog.
                                           leftOpen = True
                                           top.Dispose()
                                       End If
                                   End Sub
            timer.Start()
            ' Returns only after the dialog closes or is disposed; the Using block then stops the
            ' timer.
            button.PerformClick()
        End Using
        Return leftOpen
    End Function

    'Clicks a dialog's button once the tick that asks for it has returned, so that a message box it opens
    'does not stop the ticks.
    Private Shared Sub Press(button As Button)
        button.BeginInvoke(New MethodInvoker(AddressOf button.PerformClick))
    End Sub

    ''' <summary>
    ''' The Action runs as a Click step, or is called directly with () inside another step.
    ''' </summary>
    Private Shared Function EnterPwd(pwd As String) As Action
        Return Sub()
                   Program.Forms.frmPwd.txtPwd.Text = pwd
                   Press(Program.Forms.frmPwd.btnOK)
               End Sub
    End Function

    ''' <summary>
    ''' The three texts are the current password, the new one and its retyping.
    ''' </summary>
    Private Shared Function ChangePwd(curr As String, pwdNew As String, pwdRe As String) As Action
        Return Sub()
                   Dim dialog As frmPwdChange = Program.Forms.frmPwdChange
                   dialog.txtPwdCurr.Text = curr
                   dialog.txtPwdNew.Text = pwdNew
                   dialog.txtPwdRe.Text = pwdRe
                   Press(dialog.btnOK)
               End Sub
    End Function

    <Fact>
    Public Sub StartShowsStatusFromRegistry()
        Start = 4
        ' The second ShowMain must run Load again to read the new Start of 3.
        Using main As frmMain = ShowMain()
            Assert.Equal("Disabled", main.lblStatus.Text)
        End Using
        Start = 3
        Using main As frmMain = ShowMain()
            Assert.Equal("Enabled", main.lblStatus.Text)
        End Using
    End Sub

    <Fact>
    Public Sub DisableUsbNeedsRightPassword()
        ' The button is chosen through a function because the main window exists only inside the
        ' shared test.
        UsbNeedsRightPassword(3, 4, "Disabled", Function(main) main.btnDisable)
    End Sub

    <Fact>
    Public Sub EnableUsbNeedsRightPassword()
        UsbNeedsRightPassword(4, 3, "Enabled", Function(main) main.btnEnable)
    End Sub

    Private Sub UsbNeedsRightPassword(before As Integer, after As Integer, status As String, button As Func(Of frmMain, Button))
        Log = "right"
        Start = before
        ' The values are captured during the ticks and asserted only after Click returns, outside
        ' the dialog's loop.
        Dim startAfterWrong As Integer, openAfterWrong As Boolean
        Using main As frmMain = ShowMain()
            ' The wrong password runs on the first tick; its message box is closed on a later tick
            ' before the second step checks that Start is unchanged and the dialog is still
            ' visible.
            Dim leftOpen As Boolean = Click(button(main), EnterPwd("wrong"),
                                            Sub()
                                                startAfterWrong = Start
                                                openAfterWrong = Program.Forms.frmPwd.Visible
                                                EnterPwd("right")()
                                            End Sub)
            Assert.Equal(before, startAfterWrong)
            Assert.True(openAfterWrong)
            ' False means the right password closed the dialog before the steps ran out.
            Assert.False(leftOpen)
            Assert.Equal(after, Start)
            Assert.Equal(status, main.lblStatus.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ChangePasswordNeedsMatchAndCurrentPassword()
        Log = "old"
        Start = 3
        Dim logAfterMismatch As String = Nothing, reAfterMismatch As String = Nothing
        Dim logAfterWrong As String = Nothing, currAfterWrong As String = Nothing
        Using main As frmMain = ShowMain()
            ' Steps: mismatched retyping, then a wrong current password, then a correct change;
            ' each failed try must leave Log at "old" and clear the box at fault.
            Dim leftOpen As Boolean = Click(main.btnChangePwd, ChangePwd("old", "new", "other"),
                                            Sub()
                                                logAfterMismatch = Log
                                                reAfterMismatch = Program.Forms.frmPwdChange.txtPwdRe.Text
                                                ChangePwd("bad", "new", "new")()
                                            End Sub,
                                            Sub()
                                                logAfterWrong = Log
                                                currAfterWrong = Program.Forms.frmPwdChange.txtPwdCurr.Text
                                                ChangePwd("old", "new", "new")()
                                            End Sub)
            Assert.Equal("old", logAfterMismatch)
            Assert.Equal("", reAfterMismatch)
            Assert.Equal("old", logAfterWrong)
            Assert.Equal("", currAfterWrong)
            Assert.False(leftOpen)
            Assert.Equal("new", Log)

            ' The new password must now work: Disable moves Start from 3 to 4.
            Assert.False(Click(main.btnDisable, EnterPwd("new")))
            Assert.Equal(4, Start)
        End Using
    End Sub

    <Fact>
    Public Sub CancelChangesNothing()
        Log = "right"
        Start = 3
        Using main As frmMain = ShowMain()
            ' False here means Cancel alone closed the dialog, even with the right password typed.
            Assert.False(Click(main.btnDisable, Sub()
                                                    Program.Forms.frmPwd.txtPwd.Text = "right"
                                                    Press(Program.Forms.frmPwd.btnCancel)
                                                End Sub))
            Assert.False(Click(main.btnChangePwd, Sub()
                                                      Program.Forms.frmPwdChange.txtPwdCurr.Text = "right"
                                                      Program.Forms.frmPwdChange.txtPwdNew.Text = "new"
                                                      Program.Forms.frmPwdChange.txtPwdRe.Text = "new"
                                                      Press(Program.Forms.frmPwdChange.btnCancel)
                                                  End Sub))
            ' Neither cancelled dialog may change Start, Log or the status label.
            Assert.Equal(3, Start)
            Assert.Equal("right", Log)
            Assert.Equal("Enabled", main.lblStatus.Text)
        End Using
    End Sub
End Class
