' Lets the user view, add and edit either support categories or machine ID records, chosen by
' pGbName, which must be set to "SuppCat" or "MacID" before the form loads. On load the matching
' group box is shown and PickDetails fills the matching grid from its table. PickMstDetails then
' copies the current row into the edit text boxes, and grid clicks and arrow keys repeat that
' copy. Saving updates the row when its code is positive and otherwise inserts with the next code
' after the table's maximum, then reloads the grid. When opened from a form named
' frmCustomerSearch, the support category view instead hands the chosen code back to that form and
' closes.
Imports System.Data.SqlClient
Public Class FrmSupportCategory
    'Class to Manupulate The "SupportCat" Table

    Dim mFrm As Object

    ''' <summary>
    ''' Becomes True only in the InvokingObject setter, and is checked with the invoker's name to
    ''' decide pick mode.
    ''' </summary>
    Dim mInvoked As Boolean

    Public pGbName As String ' Name of GroupBox Visiblity


    ''' <summary>
    ''' Backed by an Object field, so the invoking form's pSupportCatCode member is reached
    ''' late-bound without a typed reference.
    ''' </summary>
    Public Property InvokingObject() As System.Windows.Forms.Form
        Get
            Return mFrm
        End Get
        Set(ByVal value As System.Windows.Forms.Form)
            mFrm = value
            mInvoked = True
        End Set
    End Property


    ''' <summary>
    ''' Reloads whichever grid pGbName selects, then refreshes the edit boxes from the current row.
    ''' Any other pGbName value loads nothing but still calls PickMstDetails.
    ''' </summary>
    Private Sub PickDetails()
        Dim DR As SqlDataReader
        Dim I As Integer = 0

        If pGbName = "SuppCat" Then
            Grid.RowCount = 0
            ' The grid starts with 31 rows, and a row is added whenever the reader reaches the
            ' last one, so a blank row always remains at the bottom for new entries. With 31
            ' records, I=30 grows the grid to 32 rows and row 31 stays blank.
            Grid.RowCount = 31
            gStrSql = "Select * from SupportCat"
            DR = gClsDA.GetRecords(gStrSql)
            Do While DR.Read
                If I = Grid.RowCount - 1 Then Grid.RowCount = Grid.RowCount + 1
                Grid.Item("Grcode", I).Value = DR("Code").ToString
                Grid.Item("Grname", I).Value = DR("Name").ToString
                I = I + 1
            Loop
        ElseIf pGbName = "MacID" Then
            GridMacID.RowCount = 0
            GridMacID.RowCount = 31
            gStrSql = "Select * from MacIDMaster"
            DR = gClsDA.GetRecords(gStrSql)
            Do While DR.Read
                If I = GridMacID.RowCount - 1 Then GridMacID.RowCount = GridMacID.RowCount + 1
                GridMacID.Item("MacCode", I).Value = DR("Code").ToString
                GridMacID.Item("MacName", I).Value = DR("MacName").ToString
                GridMacID.Item("MacID", I).Value = DR("MacID").ToString
                I = I + 1
            Loop
        End If
        PickMstDetails()
    End Sub

    Private Sub FrmSupportCategory_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If pGbName = "SuppCat" Then
            gbSuppCat.Visible = True
            ' Expects InvokingObject to be set for the SuppCat view. In pick mode the name box is
            ' hidden and the save button acts as a selection button.
            If mFrm.Name = "frmCustomerSearch" Then
                Label1.Visible = False
                txtName.Visible = False
                btnsave.Text = "OK"
            End If
        ElseIf pGbName = "MacID" Then
            gbMacID.Visible = True
        End If
        PickDetails()
    End Sub

    ''' <summary>
    ''' Shared by both group boxes' save buttons, and pGbName picks which path runs.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnsave.Click, btnMacIDSave.Click
        If pGbName = "SuppCat" Then
            ' In pick mode the current row's code goes back to the invoker, and the form closes
            ' without reloading.
            If mInvoked And mFrm.Name = "frmCustomerSearch" Then
                mFrm.pSupportCatCode = Grid.Item("Grcode", Grid.CurrentRow.Index).Value
                Me.Close()
                Me.Dispose()
                Exit Sub
            Else
                SaveSuppCat()
                Grid.Focus()
            End If
        ElseIf pGbName = "MacID" Then
            SaveMacID()
            GridMacID.Focus()
        End If
        PickDetails()
    End Sub
    ''' <summary>
    ''' A blank grid row has no code, fails the greater-than-zero test and takes the insert path.
    ''' The new code is the table's maximum plus one, or 1 when the table is empty, because isnull
    ''' turns a null maximum into 0.
    ''' </summary>
    Private Sub SaveSuppCat()
        Dim Code As Integer = 0
        Dim DR As SqlDataReader
        If Grid.Item("Grcode", Grid.CurrentRow.Index).Value > 0 Then
            Code = CInt(Grid.Item("Grcode", Grid.CurrentRow.Index).Value)
            ' Single quotes in the name are doubled so they stay inside the SQL string literal.
            gStrSql = "update SupportCat set name='" & txtName.Text.Replace("'", "''") & "' where code=" & Code
            ExecuteBCA("A", gStrSql, 0)
        Else
            gStrSql = "Select isnull(max(code),0)+1 as code from SupportCat"
            DR = gClsDA.GetRecords(gStrSql)
            ' The reader must advance once before its code column can be read.
            DR.Read()
            Code = CInt(DR("code"))
            gStrSql = "insert into SupportCat(code,name) values(" & Code & ",'" & txtName.Text.Replace("'", "''") & "')"
            ExecuteBCA("A", gStrSql, 0)
            DR.Close()
        End If
    End Sub
    ''' <summary>
    ''' Follows the same update-or-insert rule as SaveSuppCat for MacIDMaster, taking both the name
    ''' and the ID from the text boxes.
    ''' </summary>
    Private Sub SaveMacID()
        Dim Code As Integer = 0
        Dim DR As SqlDataReader
        If GridMacID.Item("MacCode", GridMacID.CurrentRow.Index).Value > 0 Then
            Code = CInt(GridMacID.Item("MacCode", GridMacID.CurrentRow.Index).Value)
            gStrSql = "update MacIDMaster set MacName='" & txtMacName.Text.Replace("'", "''") & "',MacID='" & txtMacID.Text.Replace("'", "''") & "' where code=" & Code
            ExecuteBCA("A", gStrSql, 0)
        Else
            gStrSql = "Select isnull(max(code),0)+1 as code from MacIDMaster"
            DR = gClsDA.GetRecords(gStrSql)
            DR.Read()
            Code = CInt(DR("code"))
            gStrSql = "insert into MacIDMaster(Code,MacName,MacID) values(" & Code & ",'" & txtMacName.Text.Replace("'", "''") & "','" & txtMacID.Text.Replace("'", "''") & "')"
            ExecuteBCA("A", gStrSql, 0)
            DR.Close()
        End If
    End Sub
    
    ''' <summary>
    ''' Up and Down move the current cell themselves and suppress the default key handling, so the
    ''' edit box follows the new row. Enter either returns the code in pick mode or moves focus to
    ''' the name box for editing.
    ''' </summary>
    Private Sub Grid_KeyDown(sender As Object, e As KeyEventArgs) Handles Grid.KeyDown
        Select Case e.KeyCode
            Case Keys.Down
                e.SuppressKeyPress = True
                If Grid.CurrentRow.Index < Grid.RowCount - 1 Then Grid.CurrentCell = Grid.Item("Grname", Grid.CurrentRow.Index + 1)
                PickMstDetails()
            Case Keys.Up
                e.SuppressKeyPress = True
                If Grid.CurrentRow.Index > 0 Then Grid.CurrentCell = Grid.Item("Grname", Grid.CurrentRow.Index - 1)
                PickMstDetails()
            Case Keys.Enter
                e.SuppressKeyPress = True
                If mInvoked And mFrm.Name = "frmCustomerSearch" Then
                    mFrm.pSupportCatCode = Grid.Item("Grcode", Grid.CurrentRow.Index).Value
                    Me.Close()
                    Me.Dispose()
                Else
                    PickMstDetails()
                    txtName.Focus()
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Works like Grid_KeyDown for the machine grid, without a pick mode.
    ''' </summary>
    Private Sub GridMacID_KeyDown(sender As Object, e As KeyEventArgs) Handles GridMacID.KeyDown
        Select Case e.KeyCode
            Case Keys.Down
                e.SuppressKeyPress = True
                If GridMacID.CurrentRow.Index < GridMacID.RowCount - 1 Then GridMacID.CurrentCell = GridMacID.Item("MacName", GridMacID.CurrentRow.Index + 1)
                PickMstDetails()
            Case Keys.Up
                e.SuppressKeyPress = True
                If GridMacID.CurrentRow.Index > 0 Then GridMacID.CurrentCell = GridMacID.Item("MacName", GridMacID.CurrentRow.Index - 1)
                PickMstDetails()
            Case Keys.Enter
                e.SuppressKeyPress = True
                PickMstDetails()
                txtMacName.Focus()

        End Select
    End Sub

    ''' <summary>
    ''' Copies the current row into the edit boxes, so a blank row leaves them empty and the next
    ''' save inserts.
    ''' </summary>
    Private Sub PickMstDetails()
        If pGbName = "SuppCat" Then
            txtName.Text = Grid.Item("Grname", Grid.CurrentRow.Index).Value
        ElseIf pGbName = "MacID" Then
            txtMacName.Text = GridMacID.Item("MacName", GridMacID.CurrentRow.Index).Value
            txtMacID.Text = GridMacID.Item("MacID", GridMacID.CurrentRow.Index).Value
        End If
    End Sub

    Private Sub btnclose_Click(sender As Object, e As EventArgs) Handles btnclose.Click, btnMacIDClose.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Enter moves to the next control through a simulated Tab, and Up returns focus to the grid.
    ''' </summary>
    Private Sub txtName_KeyDown(sender As Object, e As KeyEventArgs) Handles txtName.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                SendKeys.Send("{tab}")
            Case Keys.Up
                Grid.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Handles both grids, but PickMstDetails reads from the grid pGbName selects, not from the
    ''' sender.
    ''' </summary>
    Private Sub Grid_Click(sender As Object, e As EventArgs) Handles Grid.Click, GridMacID.Click
        PickMstDetails()
    End Sub

    ''' <summary>
    ''' Deletes the current machine row only when its code is positive and the user confirms; No is
    ''' the default button. The grid is then reloaded.
    ''' </summary>
    Private Sub btnMacIDDel_Click(sender As Object, e As EventArgs) Handles btnMacIDDel.Click
        GridMacID.Focus()
        Dim Id As Integer = CInt(GridMacID.Item("MacCode", GridMacID.CurrentRow.Index).Value)
        If Id > 0 Then
            If MsgBox("Want to delete ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2) = vbYes Then
                gStrSql = "Delete from MacIDMaster where code=" & Id
                ExecuteBCA("A", gStrSql, 0)
                PickDetails()
            End If
        End If
    End Sub
End Class
