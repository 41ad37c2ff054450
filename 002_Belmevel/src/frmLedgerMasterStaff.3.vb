' Staff ledger form logic: it keeps the leave status, leave date, salary and conveyance fields
' consistent as the user types, and clears attendance for staff who have left. A "*" status
' reveals the leave-date picker, and CheckStatus later reads the stored status and leave date for
' the current mCode account. It then deletes that account's attendance and leave records dated
' after the end of the leaving month. Salary boxes feed a live total, and a minimum-wage check
' runs when the basic amount is validated.
Imports System.Data.SqlClient
Partial Public Class frmLedgerMasterStaff
    Inherits System.Windows.Forms.Form

    Private Sub CheckStatus()
        ' The query filters on the GL ledger with ledger type S and the current mCode.
        gStrSql = "Select Status,leavedt,code from acm where slcd=" & gp & "GL" & gp & " and Gltype=" & gp & "S" & gp & " and code=" & mCode
        Dim aReader As SqlDataReader
        aReader = gClsDA.GetRecords(gStrSql, gSqlTransaction)
        Dim mDate As Date
        If aReader.HasRows Then
            While aReader.Read
                If Not IsDBNull(aReader("leavedt")) Then
                    mDate = aReader("leavedt")
                    ' The leave date is moved to the last day of its month, so records within the
                    ' leaving month survive. For example, any leave date in a 30-day month becomes
                    ' day 30 of that month.
                    Dim mLastDate = Date.DaysInMonth(Year(mDate), Month(mDate))
                    mDate = mLastDate & "/" & MonthName(Month(mDate), False) & "/" & Year(mDate)
                    ' Records are deleted only when the stored status is "*". A blank leave date
                    ' skips everything.
                    If aReader("Status") = "*" Then
                        gStrSql = "Delete from StaffAttendence where vdt > " & gp & mDate & gp & " and Acno=" & mCode
                        ExecuteBCA("", gStrSql)

                        gStrSql = "Delete from LeaveTrn where vdt > " & gp & mDate & gp & " and Acno=" & mCode
                        ExecuteBCA("", gStrSql)
                    End If
                End If
            End While
        End If
        aReader.Close()
    End Sub

    ''' <summary>
    ''' Enter with status "*" shows the leave-date picker and focuses it. Any other status hides the
    ''' picker and tabs on.
    ''' </summary>
    Private Sub txtStatus_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtStatus.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtStatus.Text = "*" Then
                DtpLeave.Visible = True
                DtpLeave.Focus()
            Else
                DtpLeave.Visible = False
                SendKeys.Send("{tab}")
            End If
        End If
    End Sub

    Private Sub DtpLeave_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DtpLeave.KeyDown
        ' Enter on the leave date jumps straight to Save.
        If e.KeyCode = Keys.Enter Then btnSave.Focus()
    End Sub

    Private Sub ESPLTBBasic_Validated(sender As Object, e As EventArgs) Handles ESPLTBBasic.Validated


        gStrSql = "Select MinWage from control "
        Dim aReader As SqlDataReader
        aReader = gClsDA.GetRecords(gStrSql)
        Dim min As Double
        ' With several control rows, the last MinWage read wins. With no rows, min stays 0 and no
        ' warning is shown.
        While aReader.Read
            min = aReader("MinWage").ToString
        End While
        aReader.Close()


        ' The warning needs all three conditions: probation checked, basic below the minimum, and
        ' fax not "#".
        If chkProbation.Checked = True And Val(ESPLTBBasic.Text) < min And txtFax.Text <> "#" Then
            MsgBox("Basic Salary shouldn't be less then Min Wages..", MsgBoxStyle.Information)
            ESPLTBBasic.Focus()
        End If
    End Sub

    Private Sub txtFax_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFax.KeyDown
        ' This runs on every key press. Once the text is "#", PF and ESI are hidden and unchecked.
        If txtFax.Text = "#" Then
            chkPF.Visible = False
            chkESI.Visible = False
            chkESI.CheckState = CheckState.Unchecked
            chkPF.CheckState = CheckState.Unchecked
        End If
    End Sub


    Private Sub txtLeaves_GotFocus(sender As Object, e As EventArgs) Handles txtLeaves.GotFocus
        txtLeaves.BackColor = Color.LemonChiffon
    End Sub

    Private Sub txtLeaves_LostFocus(sender As Object, e As EventArgs) Handles txtLeaves.LostFocus
        txtLeaves.BackColor = Color.LightCyan
    End Sub

    Private Sub txtAltercode_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtAltercode.Validating
        If txtAltercode.Text <> "" Then
            If CheckAlterCode(txtAltercode, "Acm", mCode, txtAltercode.Text, txtName.Text, "GL") = False Then
                Exit Sub
            End If
        End If
    End Sub

    Private Sub txtESINo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtESINo.KeyDown
        Checkkeyvalue(e)
    End Sub

    Private Sub txtPwd_GotFocus(sender As Object, e As EventArgs) Handles txtPwd.GotFocus
        txtPwd.BackColor = Color.LemonChiffon
    End Sub

    Private Sub txtPwd_LostFocus(sender As Object, e As EventArgs) Handles txtPwd.LostFocus
        txtPwd.BackColor = Color.LightCyan
    End Sub

    Private Sub ESPLTBBasic_TextChanged(sender As Object, e As EventArgs) Handles ESPLTBBasic.TextChanged, txtHRA.TextChanged, ESPLTBConveyance.TextChanged, txtCCA.TextChanged
        ' All four salary boxes share this handler, so the total refreshes on any edit.
        lblTotalSal.Text = CalTotalSal()
    End Sub

    Private Function CalTotalSal() As Double
        Dim TotalSal As Double = 0
        ' Val reads non-numeric text as 0. For example, 10000 + 4000 + "abc" + 500 gives 14500.
        TotalSal = Val(ESPLTBBasic.Text) + Val(txtHRA.Text) + Val(ESPLTBConveyance.Text) + Val(txtCCA.Text)
        Return TotalSal
    End Function

    Private Sub txtConvMonthly_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtConvMonthly.Validating
        ' Monthly and daily conveyance are exclusive. A positive monthly amount zeroes the daily
        ' one.
        If Val(txtConvMonthly.Text) > 0 Then
            txtConvDaily.Text = 0
        End If
    End Sub

    Private Sub txtConvDaily_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtConvDaily.Validating
        ' This is the mirror of the monthly rule: a positive daily amount zeroes the monthly one.
        If Val(txtConvDaily.Text) > 0 Then
            txtConvMonthly.Text = 0
        End If
    End Sub
End Class
