' Recomputes the company ESI total whenever the company ESI amount box changes.
Imports Belmevel.ReportClass
Imports System.Drawing.Printing

Partial Public Class frmSalary
    Inherits System.Windows.Forms.Form

    Private Sub txtCompESIamt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCompESIamt.TextChanged
        ' Val treats blank or non-numeric text as 0, and "#0" rounds to a whole number, so 12.4
        ' plus 30 shows 42.
        txtCompESI.Text = Format(Val(txtCompESIamt.Text) + Val(txtTotESIAmt.Text), "#0")
    End Sub
End Class
