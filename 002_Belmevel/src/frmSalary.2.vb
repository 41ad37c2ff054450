Partial Public Class frmSalary
    Inherits System.Windows.Forms.Form

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        'use for escape from entry!
        Select Case mFlag
            Case "E"
                ' The grid must be enabled before it can take focus below.
                Grid.Enabled = True
                ClearEdit()
                Grid.Focus()
                gbEdit.Enabled = False
                mFlag = ""
            Case "P"
                Grid.Enabled = True
                ClearPayment()
                Grid.Focus()
                gbEntry.Enabled = False
                mFlag = ""
            Case "G"
                Grid.Enabled = True
                ClearEmpDetails()
                Grid.Focus()
                gbEmpDetails.Enabled = False
                ' Only the employee details box is also hidden. The edit and payment boxes stay
                ' visible, just disabled.
                gbEmpDetails.Visible = False
                mFlag = ""
            Case Else
                ' A disabled month picker means a month is loaded. The first exit clears it and
                ' returns to picking a month, and the next exit closes the form.
                If dtMonth.Enabled = False Then
                    Grid.Rows.Clear()
                    ClearForm()
                    dtMonth.Enabled = True
                    dtMonth.Focus()
                Else
                    Me.Close()
                End If

        End Select
    End Sub
    Private Sub ClearForm()
        SetMonth()
        InitGrid()
        ClearEdit()
        ClearPayment()
    End Sub
    Private Sub SetMonth()
        ' On the last day of a month, adding a day crosses into the next month, so the month just
        ' ending is offered. On the 31st of March this gives 1 April, then 1 March. On the 15th it
        ' gives the 16th, then the 16th of February.
        dtMonth.Value = DateAdd(DateInterval.Day, 1, gServerDate)
        dtMonth.Value = DateAdd(DateInterval.Month, -1, dtMonth.Value)
        ' Moves the date to the first of the chosen month.
        dtMonth.Value = "01/" & Format(dtMonth.Value, "MMM/yyyy")
    End Sub
    Private Sub ClearEdit()
        ESPLTBOp.Text = ""
        ESPLTBLAccrued.Text = ""
        ESPLTBLAvailed.Text = ""
        ESPLTBLWP.Text = ""
        ESPLTBBal.Text = ""
        ESPLTBConvReim.Text = ""
        ESPLTBDeduction.Text = ""
        EsplTDS.Text = ""
        lblCD.Text = ""
        lblCM.Text = ""
    End Sub
    Private Sub ClearEmpDetails()
        txtgbBasic.Text = ""
        txtgbCca.Text = ""
        txtgbConv.Text = ""
        txtgbHra.Text = ""
        chkPF.Checked = False
        chkESI.Checked = False
    End Sub
    Private Sub ClearPayment()
        ESPLTBNo.Text = ""
        rbCash.Enabled = True
        rbCredit.Enabled = True
        ' Resets the bank selection held for the payment, so the next payment starts with none
        ' chosen.
        mBank = 0
        ESPLTBAmount.Text = ""
    End Sub

    ''' <summary>
    ''' Enter and the arrow keys move focus like Tab and Shift+Tab on these check boxes and radio
    ''' buttons.
    ''' </summary>
    Private Sub AllCtrlKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chkESI.KeyDown, chkPF.KeyDown, rbCash.KeyDown, rbCredit.KeyDown, rbTrf.KeyDown
        Select Case e.KeyCode
            Case Keys.Return : SendKeys.Send("{TAB}")
            ' Suppressing the arrow keys stops them from also changing which radio button is
            ' checked.
            Case Keys.Up : SendKeys.Send("+{TAB}") : e.SuppressKeyPress = True
            Case Keys.Down : SendKeys.Send("{TAB}") : e.SuppressKeyPress = True

        End Select
    End Sub


End Class
