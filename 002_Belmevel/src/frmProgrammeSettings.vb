' Fills the text boxes from the Control table when the form loads and, on save, writes every box
' back in one UPDATE. It then copies the SMS, salary-exempt, TDS, GST and ESI-limit values into
' module-level g variables. The UPDATE has no WHERE clause, so it sets every Control row; the load
' loop leaves the boxes holding the last row read. The focus and key handlers colour the active
' box, move between boxes on Enter or Up, and keep the print-destination box to one digit from 0
' to 2.
Imports System.Data.SqlClient
Public Class frmProgrammeSettings

    ''' <summary>
    ''' The g variables are set only after ExecuteBCA returns, so an error raised by that call
    ''' leaves them at their old values.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim lStrInvprnt As String
        Dim lStrEsBackup, lStrSmsApi1, lStrSmsApi2, lStrSmsApi3 As String
        Dim lDblminwage As Double
        Dim lDblPFper As Double
        Dim lDblESIper As Double
        Dim lDblBasicPf As Double
        Dim lDblCmpPFper As Double
        Dim lDblCmpESIper As Double
        Dim lintPrntDest As Integer
        Dim ldblTds As Double
        Dim lintExmpt As Integer
        Dim ldblSGST, ldblCGST, ldblIgst As Double
        Dim ldblESILimit As Double

        lStrInvprnt = Trim(txtPrintedInv.Text)
        ' Val reads the leading number, so an empty or non-numeric box saves as 0.
        lDblminwage = Val(Trim(txtwage.Text))
        lDblPFper = Val(Trim(txtPFper.Text))
        lDblESIper = Val(Trim(txtESIper.Text))
        lDblBasicPf = Val(Trim(txtbasicPF.Text))
        lDblCmpPFper = Val(Trim(txtCompPF.Text))
        lDblCmpESIper = Val(Trim(txtCompESI.Text))
        lStrEsBackup = txtBackupPath.Text
        ' An empty box saves as 0; the KeyPress handler below limits typed input to 0, 1 or 2.
        lintPrntDest = CInt(Val(txtPrntDest.Text))
        lStrSmsApi1 = txtSmsAPI1.Text
        lStrSmsApi2 = txtSmsAPI2.Text
        lStrSmsApi3 = txtSmsAPI3.Text
        ldblTds = Val(txtTds.Text)
        ' Val gives a Double and assigning it to an Integer rounds to even, so "2.5" saves as 2
        ' and "3.5" as 4.
        lintExmpt = Val(txtExmpt.Text)
        ldblCGST = Val(txtCGST.Text)
        ldblSGST = Val(txtSGST.Text)
        ldblIgst = Val(txtIGST.Text)
        ldblESILimit = Val(txtESILimit.Text)

        ' Text values have each single quote doubled so they stay inside their SQL literal; for
        ' example, a'b is sent as 'a''b'. Numbers are joined in by default string conversion.
        gStrSql = "update control set PrintedInv = '" & Replace(lStrInvprnt, "'", "''") & "',MinWage=" & lDblminwage & _
        ",PFPer  =" & lDblPFper & ",ESIPer=" & lDblESIper & ",MaxBasicPF=" & _
        lDblBasicPf & ",CompPFPer=" & lDblCmpPFper & ",CompESIPer=" & lDblCmpESIper & _
        ",EsBackup='" & Replace(lStrEsBackup, "'", "''") & "',PrntDest=" & lintPrntDest & _
        ",SmsAPI1='" & Replace(lStrSmsApi1, "'", "''") & "',SmsAPI2='" & Replace(lStrSmsApi2, "'", "''") & _
        "',SmsAPI3='" & Replace(lStrSmsApi3, "'", "''") & "',SalaryExempt=" & lintExmpt & _
        ",TDSonSalary=" & ldblTds & ",CGSTPer=" & ldblCGST & ",SGSTPer=" & ldblSGST & _
        ",IGSTPer=" & ldblIgst & ",ESILimit=" & ldblESILimit

        ExecuteBCA("A", gStrSql, 0)
        ' Only these five values reach g variables here; the wage, PF, ESI percentage, backup-path
        ' and print-destination values are saved to the table alone.
        gSmsApi1 = lStrSmsApi1
        gSmsApi2 = lStrSmsApi2
        gSmsApi3 = lStrSmsApi3
        gSalaryExempt = lintExmpt
        gTDSonSalary = ldblTds
        gCGSTPer = ldblCGST
        gSGSTPer = ldblSGST
        gIGSTPer = ldblIgst
        gESILimit = ldblESILimit
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

    Private Sub frmProgrammeSettings_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Activated fires each time the form regains focus, so focus goes back to the PF box every
        ' time.
        txtPFper.Focus()
    End Sub


    Private Sub frmProgrammeSettings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim lDrProg As SqlDataReader
        ' Every row read overwrites the boxes, so the last row wins; with no rows, the boxes keep
        ' their designer text.
        lDrProg = gClsDA.GetRecords("Select * from Control")
        Do While lDrProg.Read
            ' ToString turns a database null into an empty string; the other columns are assigned
            ' without it.
            txtPrintedInv.Text = lDrProg("PrintedInv").ToString

            txtwage.Text = lDrProg("MinWage")
            txtPFper.Text = lDrProg("PFPer")
            txtESIper.Text = lDrProg("ESIPer")
            txtbasicPF.Text = lDrProg("MaxBasicPF")
            txtCompPF.Text = lDrProg("CompPFPer")
            txtCompESI.Text = lDrProg("CompESIPer")
            txtBackupPath.Text = lDrProg("EsBackup")
            txtPrntDest.Text = lDrProg("PrntDest")
            txtSmsAPI1.Text = lDrProg("SMSAPI1")
            txtSmsAPI2.Text = lDrProg("SMSAPI2")
            txtSmsAPI3.Text = lDrProg("SMSAPI3")
            txtExmpt.Text = lDrProg("SalaryExempt")
            txtTds.Text = lDrProg("TDSonSalary")
            txtCGST.Text = lDrProg("CGSTPer")
            txtSGST.Text = lDrProg("SGSTPer")
            txtIGST.Text = lDrProg("IGSTPer")
            txtESILimit.Text = lDrProg("ESILimit")
        Loop
        lDrProg.Close()
    End Sub

    Private Sub txtBackupPath_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBackupPath.GotFocus, txtSmsAPI3.GotFocus, txtSmsAPI2.GotFocus, txtSmsAPI1.GotFocus, txtPrntDest.GotFocus, txtTds.GotFocus, txtExmpt.GotFocus, txtCGST.GotFocus, txtSGST.GotFocus, txtIGST.GotFocus, txtESILimit.GotFocus

        ' sender is an Object, so BackColor is resolved at run time and any handled control gets
        ' LemonChiffon while it has focus. The LostFocus handler below resets it to LightCyan.
        sender.BackColor = Color.LemonChiffon
    End Sub

    Private Sub txtCGST_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCGST.KeyDown, txtSGST.KeyDown, txtIGST.KeyDown, txtESILimit.KeyDown
        ' Enter sends Tab to move to the next control in tab order, and Up sends Shift+Tab to move
        ' back.
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{tab}")
        ElseIf e.KeyCode = Keys.Up Then
            SendKeys.Send("+{tab}")
        End If
    End Sub

    Private Sub txtBackupPath_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBackupPath.LostFocus, txtSmsAPI3.LostFocus, txtSmsAPI2.LostFocus, txtSmsAPI1.LostFocus, txtPrntDest.LostFocus, txtTds.LostFocus, txtExmpt.LostFocus, txtCGST.LostFocus, txtSGST.LostFocus, txtIGST.LostFocus, txtESILimit.LostFocus
        sender.BackColor = Color.LightCyan
    End Sub

    ''' <summary>
    ''' The same Enter/Up navigation as the GST handler, for the other set of boxes.
    ''' </summary>
    Private Sub txtST_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBackupPath.KeyDown, txtSmsAPI3.KeyDown, txtSmsAPI2.KeyDown, txtSmsAPI1.KeyDown, txtPrntDest.KeyDown, txtTds.KeyDown, txtExmpt.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{tab}")
        ElseIf e.KeyCode = Keys.Up Then
            SendKeys.Send("+{tab}")
        End If
    End Sub

    Private Sub txtPrntDest_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPrntDest.KeyPress
        ' Only the digits 0, 1 and 2, Enter, Backspace and Escape get through; any other typed
        ' character is discarded.
        If e.KeyChar Like "[012]" Or e.KeyChar = ChrW(13) Or e.KeyChar = ChrW(8) Or e.KeyChar = ChrW(27) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub txtPrntDest_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrntDest.TextChanged
        ' Load sets Text, so this runs at load and caps the box at one character from then on.
        txtPrntDest.MaxLength = 1
    End Sub

End Class
