' Builds and shows the due-list report and checks that the days and debit range boxes are in
' order. PrintDueList needs FillData to succeed first, then GenDsn, then sets the shared gRPT
' report's row filter, header texts and filter caption before handing it to frmViewReport.
Imports System.ComponentModel
Partial Public Class frmDueList
    Inherits System.Windows.Forms.Form

    Private Sub PrintDueList()
        ' When FillData fails, the print button is re-enabled and the message is hidden so the
        ' form is usable again.
        If FillData() = False Then
            btnPrint.Enabled = True
            GenaralDataProcedures.ShowHideMessage(False, "D", "")
            Exit Sub
        End If
        GenDsn()
        ' Rows are limited to those marked with this machine's name plus sysip and this form's
        ' name.
        gRPT.RecordSelectionFormula = "{TempReportTable.SysMark} = '" & gMachineName & sysip & "' and {TempReportTable.RepMark} = '" & Me.Name & "'"
        CType(gRPT.ReportDefinition.ReportObjects("CompName"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = gCompName
        CType(gRPT.ReportDefinition.ReportObjects("CompAddress"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = gCompAddress
        CType(gRPT.ReportDefinition.ReportObjects("Caption"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = Me.Text.ToUpper
        ' Only the first 20 characters of the filters label are used. Single quotes are doubled so
        ' the formula string stays valid: O'Brien becomes 'O''Brien'.
        gRPT.DataDefinition.FormulaFields("Filters").Text = "'" & Replace(Mid(Trim(lblFilters.Text), 1, 20), "'", "''") & "'"
        btnPrint.Enabled = True
        btnMail.Enabled = True
        Grid.Focus()
        With frmViewReport
            .crvView.ReportSource = gRPT
            ShowForm(frmViewReport, Me.MdiParent)
        End With
        GenaralDataProcedures.ShowHideMessage(False, "D", "")
    End Sub
    ''' <summary>
    ''' Cancel holds focus while the G value exceeds a non-blank L; Val reads blank text as 0.
    ''' </summary>
    Private Sub DaysValidating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles ESPLTBDaysG.Validating, ESPLTBDaysL.Validating
        e.Cancel = Trim(ESPLTBDaysL.Text) <> "" AndAlso Val(ESPLTBDaysG.Text) > Val(ESPLTBDaysL.Text)
    End Sub
    Private Sub DebitValidating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles ESPLTBDebitG.Validating, ESPLTBDebitL.Validating
        ' Works like the days check. G 500 with L 200 cancels, and a blank L always passes.
        e.Cancel = Trim(ESPLTBDebitL.Text) <> "" AndAlso Val(ESPLTBDebitG.Text) > Val(ESPLTBDebitL.Text)
    End Sub
End Class
