''' <summary>
''' A DataGridView that leaves alone a key its KeyDown handler has handled (SuppressKeyPress), as
''' Windows does. Mono's grid moves the current cell after KeyDown whatever the handler said, so a
''' grid whose handler moves the row itself moved two rows, and Enter left the picked row.
''' </summary>
Public Class HandledKeyGridView
    Inherits DataGridView

    Protected Overrides Function ProcessDataGridViewKey(ByVal e As KeyEventArgs) As Boolean
        Return e.Handled OrElse MyBase.ProcessDataGridViewKey(e)
    End Function

    ' Nor does a click begin an edit in a grid that only code may edit (EditProgrammatically), as on
    ' Windows: Mono's began one, and the next key then moved the row without KeyDown.
    Protected Overrides Sub OnCellBeginEdit(ByVal e As DataGridViewCellCancelEventArgs)
        e.Cancel = EditMode = DataGridViewEditMode.EditProgrammatically
        MyBase.OnCellBeginEdit(e)
    End Sub
End Class
