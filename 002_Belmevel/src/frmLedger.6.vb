' Handles the ledger form's find box, keyboard handling for the amount and date fields, and the
' Excel and summary export buttons. The find buttons, the Enter key in txtFind and SearchGrid
' share the form field mFindNext. SearchGrid also keeps its own Static search text and last
' matched row between calls, so repeated presses of Find Next continue down the grid. Find and OK
' start a fresh search from the top.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frmLedger
    Inherits System.Windows.Forms.Form

    Private Sub cmdItemExcel_Click(sender As Object, e As EventArgs)
        ' The export needs a selected row that has a voucher number in GrVouNo.
        If Grid.CurrentRow Is Nothing Then : Exit Sub : End If
        If Grid.CurrentRow.Cells("GrVouNo").Value = "" Then : Exit Sub : End If
        LdgrToExcelWithItems()
    End Sub
    Private Sub btnFind_Click(sender As Object, e As EventArgs) Handles btnFind.Click
        gbFind.Visible = True
        txtFind.Focus()
        mFindNext = False
    End Sub
    Private Sub btnFindNext_Click(sender As Object, e As EventArgs) Handles btnFindNext.Click
        mFindNext = True
        SearchGrid()
    End Sub

    ''' <summary>
    ''' Static values persist across calls, so a search can resume after the last matched row.
    ''' </summary>
    Public Sub SearchGrid()
        Static nStartRowNo As Integer
        Static mSearchText As String
        Dim i As Integer
        ' Changing the search text forces a new scan from the first row.
        If mSearchText <> Trim(txtFind.Text) Then mFindNext = False
        If mFindNext = False Then mSearchText = Trim(txtFind.Text)
        If mFindNext = False Then nStartRowNo = -1
        'COD, BILL NO, CHEQUE NO, VOU NO
        If Trim(mSearchText) <> "" Then
            For i = nStartRowNo + 1 To Grid.Rows.Count - 1
                ' Text matches anywhere in column 2 joined with column 0. A non-zero numeric
                ' search also compares columns 3, 4 and 5 by value, so "500" matches a cell
                ' holding 500.00.
                If InStr(Grid.Item(2, i).Value + " " + Grid.Item(0, i).Value, mSearchText) <> 0 _
                Or IIf(Val(mSearchText) = 0, False, (Val(Grid.Item(3, i).Value) = Val(mSearchText)) Or _
                           (Val(Grid.Item(4, i).Value) = Val(mSearchText)) Or _
                           (Val(Grid.Item(5, i).Value) = Val(mSearchText))) Then
                    nStartRowNo = i
                    mFindNext = True
                    Exit For
                End If
            Next
        End If
        gbFind.Visible = False
        ' When Find Next finds nothing more, nStartRowNo still holds the earlier match, and that
        ' row is selected again.
        If nStartRowNo = -1 Then
            MsgBox(" Not Found", MsgBoxStyle.Information)
            btnFind.Enabled = True
            Grid.Focus()
            mFindNext = False
        Else
            Grid.CurrentCell = Grid(0, nStartRowNo)
            Grid.Focus()
            ' Moving to a row five above first means the match is shown with earlier rows above it
            ' once the selection returns to it.
            If nStartRowNo > 13 Then Grid.CurrentCell = Grid(0, nStartRowNo - 5) Else Grid.CurrentCell = Grid(0, nStartRowNo)
            Grid.CurrentCell = Grid(1, nStartRowNo)
            Grid.Focus()
        End If
    End Sub
    Private Sub txtFind_GotFocus(sender As Object, e As EventArgs) Handles txtFind.GotFocus
        txtFind.SelectAll()
    End Sub
    Private Sub txtFind_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFind.KeyPress
        ' Typed text is upper-cased before the search uses it.
        e.KeyChar = UCase(e.KeyChar)
        If e.KeyChar = Chr(13) Then SearchGrid()
        If e.KeyChar = Chr(27) Then gbFind.Visible = False
    End Sub
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        gbFind.Visible = False
        Grid.Focus()
    End Sub
    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        mFindNext = False
        SearchGrid()
    End Sub
    Private Sub txtAmt_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Only digits, '.', '-' and control keys such as Backspace reach the box.
        If Char.IsDigit(e.KeyChar) = True Or e.KeyChar = "." Or e.KeyChar = "-" Or Char.IsControl(e.KeyChar) = True Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub dtpDate_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            ' On Enter, amounts are normalised to two decimals, so 12.5 becomes 12.50.
            If sender.name = "txtAmt" Or sender.name = "txtAdd" Then sender.text = Format(Val(sender.text), "0.00")
            SendKeys.Send("{tab}")
        ElseIf e.KeyCode = Keys.Up And sender.name <> "dtpDate" Then
            SendKeys.Send("+{tab}")
        End If
    End Sub

    Private Sub btnTdsSumm_Click(sender As Object, e As EventArgs) Handles btnTdsSumm.Click
        Grid.Focus()
        ' The busy cursor shows while TDSExcel runs.
        btnTdsSumm.Cursor = Cursors.AppStarting
        TDSExcel()
        btnTdsSumm.Cursor = Cursors.Default
    End Sub
End Class
