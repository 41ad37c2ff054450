Imports System.Data.SqlClient
Imports System.Net.NetworkInformation
Imports Microsoft.VisualBasic
Imports Microsoft
Imports System.Net.Mail
Imports Belmevel.clsDA
Imports Belmevel.Report.ClsReportDesign
Imports System.Math
Imports Belmevel.clsMain
Imports System.Data.OleDb
Imports System.Net.Http
Imports System.Data.Common
Imports Belmevel.DeclarationAndConnect
Partial Public Class MainScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Carries ledger balances up to 31 March of a chosen year into the accounts' opening balances,
    ''' then deletes the transactions and related records dated on or before that date; only the
    ''' MASTER user can run it, and it needs a confirmation and a password.
    ''' </summary>
    Private Sub DataSeparationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DataSeparationToolStripMenuItem.Click
        On Error GoTo Error1
        If gUser <> "MASTER" Then Exit Sub
        Dim mD As Date
        ' Val returns 0 for a blank or non-numeric entry, so cancelling the box exits; entering
        ' 2023 sets the cutoff to 31-Mar-2023.
        Dim mYear As Integer = Val(InputBox("Data separation til 31-Mar-", "DorreTra"))
        If mYear = 0 Then Exit Sub

        mD = CDate("31-Mar-" & mYear)
        Dim mPwd As String
        If MessageBox.Show("Want to Separate data till " & Format(mD, "dd-MMM-yyyy"), "Belmevel", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then Exit Sub
        mPwd = UCase(InputBox("Enter Password", "DorreTra"))
        If mPwd <> "<ADMIN PASSWORD>" Then
            MsgBox("Invalid Password .....")
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        ' The work table is dropped first because the select-into below creates it and needs it
        ' absent.
        gStrSql = "drop table ZzTrialBalanceDRCR"
        ExecuteBCA("A", gStrSql, 0)

        ' The filter on acno -999999 is meant to copy no rows, leaving an empty table shaped like
        ' ZzTrialBalance.
        gStrSql = "select * into ZzTrialBalanceDRCR from ZzTrialBalance where acno = -999999"
        ExecuteBCA("B", gStrSql, 0)

        ' Seeds one row per account with rootcode 1 or 2 using a signed opening, debit positive
        ' and credit negative: abop 500 with dc 'C' becomes -500.
        gStrSql = "insert into ZzTrialBalanceDRCR (acno,name,DebitAbop,groupcode) " _
        & "select code,name,case when dc = 'D' then abop else -abop end,0 from acm where rootcode in (1,2)"
        ExecuteBCA("", gStrSql, 0)

        ' Adds the net Dr-minus-Cr movement up to the cutoff, excluding S0 and R0 vouchers; isnull
        ' keeps accounts with no transactions at their opening value.
        gStrSql = "update z set z.DebitAbop = z.DebitAbop + isnull((select sum(case when t.dc='Dr' then t.amt else -t.amt end) " _
        & "from Trn t where t.acno = Z.acno and t.Vdt <= '" & mD & "' and t.vtype not in ('S0','R0')),0)  from ZzTrialBalanceDRCR z"
        ExecuteBCA("", gStrSql, 0)

        ' Every account is zeroed first, so accounts outside rootcode 1 and 2 end with no opening,
        ' and the join then writes back only the computed balances.
        gStrSql = "update acm set abop=0"
        ExecuteBCA("", gStrSql, 0)

        gStrSql = "update a set a.abop=z.debitabop from acm a inner join ZzTrialBalanceDRCR z on a.code=z.acno"
        ExecuteBCA("", gStrSql, 0)

        ' The sign becomes the dc flag and abop a magnitude: -300 becomes dc 'C' with abop 300; dc
        ' must be set before negatives are flipped.
        gStrSql = "update acm set dc='D' where abop >= 0"
        ExecuteBCA("", gStrSql, 0)
        gStrSql = "update acm set dc='C' where abop < 0"
        ExecuteBCA("", gStrSql, 0)

        gStrSql = "update acm set abop=abop * -1 where abop < 0"
        ExecuteBCA("", gStrSql, 0)

        gStrSql = "update acm set LeaveOpening=0 where slcd='GL' and gltype='S'"
        ExecuteBCA("", gStrSql, 0)

        gStrSql = "update acm set RemarksUser='' where slcd='CL' and RemarksUser <> '' and RemarksDate <= '" & mD & "'"
        ExecuteBCA("", gStrSql, 0)


        ' Sale bills up to the cutoff are kept only if they are SB, S0, RT or R0, not fully paid
        ' and not status C or R.
        gStrSql = "delete from sale1 where vdt <= '" & mD & "' and (vtype not in ('SB','S0','RT','R0') or amtrecd >= billamt or isnull(status,'') in ('C','R'))"
        ExecuteBCA("", gStrSql, 0)

        ' Must run after the sale1 delete: S0 entries survive only where their bill was kept, so
        ' outstanding bills keep their ledger entries.
        gStrSql = "delete t from trn t left join sale1 s on t.vtype=s.vtype and t.vdt=s.vdt and t.vno=s.vno where t.vdt <= '" & mD & "' and (t.vtype <> 'S0' or s.vtype is null)"
        ExecuteBCA("", gStrSql, 0)

        gStrSql = "delete from Adjustment where vdt <= '" & mD & "'"
        ExecuteBCA("", gStrSql, 0)

        ' Runs after the Adjustment delete, so it matches only adjustments dated after the cutoff
        ' whose avdt is on or before it.
        gStrSql = "delete t from trn t inner join adjustment a on t.vtype=a.vtype and t.vdt=a.vdt and t.vno=a.vno where t.vtype='R0' and a.avdt <= '" & mD & "'"
        ExecuteBCA("", gStrSql, 0)


        gStrSql = "delete from einvoice where vdt <= '" & mD & "'"
        ExecuteBCA("", gStrSql, 0)
        gStrSql = "delete from ServicesCount where vdt <= '" & mD & "'"
        ExecuteBCA("", gStrSql, 0)

        gStrSql = "delete from salarytrn where mmonth <= '" & mD & "'"
        ExecuteBCA("", gStrSql, 0)
        gStrSql = "delete from CallBackDt where CallDate <= '" & mD & "'"
        ExecuteBCA("", gStrSql, 0)
        gStrSql = "delete from CallReport where CallDate <= '" & mD & "'"
        ExecuteBCA("", gStrSql, 0)
        gStrSql = "delete from LeaveTrn where Vdt <= '" & mD & "'"
        ExecuteBCA("", gStrSql, 0)
        gStrSql = "delete from StaffAttendence where Vdt <= '" & mD & "'"
        ExecuteBCA("", gStrSql, 0)
        gStrSql = "delete from StaffCheckIn where sDate <= '" & mD & "'"
        ExecuteBCA("", gStrSql, 0)
        gStrSql = "delete from WarrantyHistory where UpdatedOn <= '" & mD & "'"
        ExecuteBCA("C", gStrSql, 0)

        Me.Cursor = Cursors.Default

        MsgBox("Data Separation Completed .....")
        End
Error1:
        ' Error 5 resumes at the next statement; any other error shows its description and skips
        ' the remaining steps.
        Select Case Err.Number
            Case 5
                Resume Next
        End Select
        MsgBox(Err.Description & " " & Err.Number)
        Exit Sub
    End Sub


End Class
