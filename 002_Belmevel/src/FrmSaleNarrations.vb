Imports System.Data.SqlClient

''' <summary>
''' Editor for the JVNarr lines chosen by pNarrType: "SALE" edits the lines frmSale fills a new bill
''' with (S1-S3 sale, A1-A3 AMC, C1-C3 S0/DN), "VOUCHER" the standard voucher narrations F2-F9.
''' </summary>
Public Class FrmSaleNarrations
    Public pNarrType As String
    Dim mChange As Boolean
    Dim mKeys() As String

    Private Sub FrmSaleNarrations_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim lCaptions() As String
        Dim lLabels() As Label = {lblNarr1, lblNarr2, lblNarr3, lblNarr4, lblNarr5, lblNarr6, lblNarr7, lblNarr8, lblNarr9}
        Dim lBoxes() As ESPLTextBox.ESPLTextBox = {ESPLTBNarr1, ESPLTBNarr2, ESPLTBNarr3, ESPLTBNarr4, ESPLTBNarr5, ESPLTBNarr6, ESPLTBNarr7, ESPLTBNarr8, ESPLTBNarr9}

        If pNarrType = "VOUCHER" Then
            Label9.Text = "VOUCHER NARRATIONS"
            mKeys = New String() {"F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9"}
            lCaptions = New String() {"F2 :", "F3 :", "F4 :", "F5 :", "F6 :", "F7 :", "F8 :", "F9 :"}
        Else
            Label9.Text = "SALES NARRATIONS"
            mKeys = New String() {"S1", "S2", "S3", "A1", "A2", "A3", "C1", "C2", "C3"}
            lCaptions = New String() {"Sale 1 :", "Sale 2 :", "Sale 3 :", "AMC 1 :", "AMC 2 :", "AMC 3 :", "S0/DN 1 :", "S0/DN 2 :", "S0/DN 3 :"}
        End If
        For i As Integer = 0 To lBoxes.Length - 1
            lLabels(i).Visible = i < mKeys.Length
            lBoxes(i).Visible = i < mKeys.Length
            If i < mKeys.Length Then lLabels(i).Text = lCaptions(i)
            lBoxes(i).Text = ""
        Next

        gStrSql = "Select nKey,Narr from JVNarr"
        Dim mDR As SqlDataReader = gClsDA.GetRecords(gStrSql)
        Do While mDR.Read
            ' A key not in this set is skipped, and a key with no row leaves its box empty.
            Dim lIndex As Integer = Array.IndexOf(mKeys, mDR.Item(0).ToString.Trim.ToUpper)
            If lIndex >= 0 Then lBoxes(lIndex).Text = mDR.Item(1).ToString
        Loop
        mDR.Close()
        ' Filling the boxes raised TextChanged, so loaded values do not count as edits.
        mChange = False
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim lBoxes() As ESPLTextBox.ESPLTextBox = {ESPLTBNarr1, ESPLTBNarr2, ESPLTBNarr3, ESPLTBNarr4, ESPLTBNarr5, ESPLTBNarr6, ESPLTBNarr7, ESPLTBNarr8, ESPLTBNarr9}
        Dim lCmd As SqlCommand

        ' Update only, as in the other narration editors: a key with no row is not saved.
        ExecuteBCA("B", "", 0)
        For i As Integer = 0 To mKeys.Length - 1
            lCmd = New SqlCommand("update JVNarr set Narr = @Narr where nKey = @nKey", db, gSqlTransaction)
            lCmd.Parameters.Add(New SqlParameter("@Narr", Trim(lBoxes(i).Text)))
            lCmd.Parameters.Add(New SqlParameter("@nKey", mKeys(i)))
            lCmd.ExecuteNonQuery()
        Next
        ExecuteBCA("C", "", 0)
        mChange = False
        Me.Close()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        If mChange = True Then
            If MsgBox("Want to save changes", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                btnSave.PerformClick()
            End If
        End If
        Me.Close()
    End Sub

    Private Sub AllTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ESPLTBNarr1.TextChanged, ESPLTBNarr2.TextChanged, ESPLTBNarr3.TextChanged, _
                               ESPLTBNarr4.TextChanged, ESPLTBNarr5.TextChanged, ESPLTBNarr6.TextChanged, ESPLTBNarr7.TextChanged, ESPLTBNarr8.TextChanged, ESPLTBNarr9.TextChanged
        mChange = True
    End Sub
End Class
