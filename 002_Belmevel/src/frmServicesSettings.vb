Imports System.Data.SqlClient

''' <summary>
''' Maintains the Services table (code, name, YearlyFld) that the sale and customer forms read:
''' YearlyFld names the Acm column holding the service's subscription year; a service with one is
''' billed as ServiceInv.
''' </summary>
Public Class frmServicesSettings
    ''' <summary>
    ''' Code of the service being edited; 0 means the form holds a new service, and Save inserts
    ''' instead of updating.
    ''' </summary>
    Dim mCode As Long

    Private Sub frmServicesSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillGrid()
        ClearForm()
    End Sub

    ''' <summary>
    ''' The grid's columns are code, name and YearlyFld in that order; the duplicate-name check in
    ''' Save reads these cells, so the grid must be refilled after each change.
    ''' </summary>
    Private Sub FillGrid()
        Dim lDr As SqlDataReader
        Grid.Rows.Clear()
        gStrSql = "Select code,name,YearlyFld from Services order by name"
        lDr = gClsDA.GetRecords(gStrSql)
        While lDr.Read
            Grid.Rows.Add(lDr("code"), lDr("name").ToString, lDr("YearlyFld").ToString)
        End While
        lDr.Close()
    End Sub

    ''' <summary>
    ''' Resetting mCode to 0 is what makes the next Save an insert.
    ''' </summary>
    Private Sub ClearForm()
        mCode = 0
        ESPLTBName.Text = ""
        ESPLTBYearlyFld.Text = ""
        ESPLTBName.Focus()
    End Sub

    Private Sub Grid_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellClick
        ' A click on the header row gives a row index of -1, which has no data.
        If e.RowIndex < 0 Then Exit Sub
        mCode = Val(Grid.Item(0, e.RowIndex).Value)
        ESPLTBName.Text = Grid.Item(1, e.RowIndex).Value
        ESPLTBYearlyFld.Text = Grid.Item(2, e.RowIndex).Value
        ESPLTBName.Focus()
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        ClearForm()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim lName As String = Trim(ESPLTBName.Text)
        Dim lCmd As SqlCommand

        If lName = "" Then
            MessageBox.Show("Name is mandatory", "Mandatory fields", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ESPLTBName.Focus()
            Exit Sub
        End If
        ' The sale form finds a service by its name, so two services may not share one.
        For i As Integer = 0 To Grid.RowCount - 1
            ' Names are compared trimmed and case-insensitively; the row whose code equals mCode
            ' is skipped, so renaming service 3 from "Tax" to "TAX" passes.
            If UCase(Trim(Grid.Item(1, i).Value)) = UCase(lName) And Val(Grid.Item(0, i).Value) <> mCode Then
                MessageBox.Show("Service already exists", "Services", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ESPLTBName.Focus()
                Exit Sub
            End If
        Next

        ' The new code and the insert or update all run on gSqlTransaction, between the "B" and
        ' "C" calls.
        ExecuteBCA("B", "", 0)
        If mCode = 0 Then
            ' The new code is one above the highest code, and isnull makes it 1 for an empty
            ' table; for example, codes 1, 2 and 5 give 6.
            mCode = gClsDA.GetRecordsScalar("select isnull(max(code),0)+1 from Services", gSqlTransaction)
            lCmd = New SqlCommand("insert into Services(code,name,YearlyFld) values(@Code,@Name,@YearlyFld)", db, gSqlTransaction)
        Else
            lCmd = New SqlCommand("update Services set name = @Name,YearlyFld = @YearlyFld where code = @Code", db, gSqlTransaction)
        End If
        lCmd.Parameters.Add(New SqlParameter("@Code", mCode))
        lCmd.Parameters.Add(New SqlParameter("@Name", lName))
        ' YearlyFld is saved trimmed and may be empty.
        lCmd.Parameters.Add(New SqlParameter("@YearlyFld", Trim(ESPLTBYearlyFld.Text)))
        lCmd.ExecuteNonQuery()
        ExecuteBCA("C", "", 0)

        FillGrid()
        ClearForm()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim lCmd As SqlCommand

        ' With nothing picked from the grid, there is nothing to delete.
        If mCode = 0 Then Exit Sub
        If MsgBox("Want to delete " & Trim(ESPLTBName.Text) & " ...", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then Exit Sub

        ExecuteBCA("B", "", 0)
        ' A service still given to a customer (AcmServices) is kept.
        lCmd = New SqlCommand("select count(*) from AcmServices where code = @Code", db, gSqlTransaction)
        lCmd.Parameters.Add(New SqlParameter("@Code", mCode))
        ' The count runs inside the transaction, so the "C" call ends that transaction before the
        ' early return.
        If Val(lCmd.ExecuteScalar().ToString) > 0 Then
            ExecuteBCA("C", "", 0)
            MsgBox("Can't delete !!!," & vbCrLf & vbCrLf & " Service is given to customers ...", MsgBoxStyle.Information)
            Exit Sub
        End If
        lCmd = New SqlCommand("delete from Services where code = @Code", db, gSqlTransaction)
        lCmd.Parameters.Add(New SqlParameter("@Code", mCode))
        lCmd.ExecuteNonQuery()
        ExecuteBCA("C", "", 0)

        ' The grid is refilled so the deleted service disappears, and the form goes back to
        ' new-entry state.
        FillGrid()
        ClearForm()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
