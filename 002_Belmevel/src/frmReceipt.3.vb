Imports System.Data.SqlClient

Partial Public Class frmReceipt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' For each tagged grid row, after confirmation, posts an RT receipt voucher with its invoice
    ''' adjustment and account flag, marks the matching callback entry, and refreshes the account's
    ''' closing balance.
    ''' </summary>
    Private Sub btnBrUpdate_Click(sender As Object, e As EventArgs) Handles btnBrUpdate.Click
        Dim DrQ As SqlDataReader, Vtype As String = "", StVType As String
        Dim Acno As Long, Rcptamt As Double, Narr1 As String, Narr2 As String, Vno As Long
        Dim Vdt As Date, VVdt As Date, ICICIUPi As Long

        ' The default button is No, so pressing Enter cancels; on No, focus returns to the grid
        ' and nothing is written.
        If MsgBox("Confirm Update", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = vbNo Then
            GridICICIRecon.Focus() : Exit Sub
        End If

        For i As Int32 = 0 To GridICICIRecon.RowCount - 1
            ' An empty BrDate ends the filled rows, so later rows are never processed even if
            ' tagged.
            If GridICICIRecon.Item("BrDate", i).Value = "" Then Exit For
            If GridICICIRecon.Item("BrTag", i).Value = CheckState.Unchecked Then
                Continue For
            End If
            ExecuteBCA("B", "", 0)

            ' Rows whose BrRecdAmt reads "FAILURE" get no voucher but still get their callback
            ' entry marked below.
            If GridICICIRecon.Item("BrRecdAmt", i).Value <> "FAILURE" Then
                Vtype = "RT" : Vdt = GridICICIRecon.Item("BrDate", i).Value
                ' A voucher number is generated per row from the RT type and that row's date,
                ' before the insert uses it.
                Vno = GenVno(Vtype, Vdt)
                Rcptamt = GridICICIRecon.Item("BrRecdAmt", i).Value
                StVType = GridICICIRecon.Item("BrVtype", i).Value
                VVdt = GridICICIRecon.Item("BrVdt", i).Value
                ' Val gives 0 for a non-numeric BrVno, so the narration would then read "AGT.
                ' INV.NO. 0".
                ICICIUPi = Val(GridICICIRecon.Item("BrVno", i).Value)

                Acno = GridICICIRecon.Item("BrAcno", i).Value

                Narr1 = "RECD. BY UPI"
                Narr2 = "AGT. INV.NO. " & ICICIUPi
                ' The received amount fills both BillAmt and AmtRecd, and the receipt date also
                ' serves as ChqDt and postdt.
                gStrSql = "insert into Sale1(vtype,vno,vdt,slcd,acno,Qty,Rate,Amt,LorC,TaxPer,TaxAmt,BillAmt,AmtRecd,TaxRetInv," &
                 "Narr1,Narr2,Narr3,Narr4,Narr5,Narr6,Narr7,Narr8,Narr9,Narr10,FirstTrn,Status,Mode,ChqNo,ChqDt,Dealer,pisno,postdt,ptvno) " &
                 " values('" & Vtype & "'," & Vno & ",'" & Vdt & "','CL'," & Acno & "," & "0,0,0,'',0,0," &
                 Rcptamt & "," & Rcptamt & ",'','" & Narr1 & "','" & Narr2 & "','','','','','','','','',0,'','N','NEFT','" & Vdt & "'" &
                  ",0,1,'" & Vdt & "',3172)"


                ExecuteBCA("", gStrSql, 0)
                ' The invoice's own type, date and number from BrVtype, BrVdt and BrVno are passed
                ' so the adjustment links this receipt to that invoice.
                SaveAdj(Vtype, Vdt, Vno, StVType, VVdt, ICICIUPi, Rcptamt, Narr1 & " " & Narr2, 3172, "CL", Acno, 0, 0, 0.0, 0, "", "", 0, 0, 0, 0, "N")

                gStrSql = "update acm Set multiuser='',RemarksMsg='<UPI-ICICI>' where code=" & Acno
                ExecuteBCA("", gStrSql, 0)

            End If

            ' Single quotes in BrGstVno are doubled so the match value stays one SQL literal.
            gStrSql = "update ICICICallBack Set DMark='#' where MerchantTranid='" & Replace(GridICICIRecon.Item("BrGstVno", i).Value & "", "'", "''") & "'"
            ExecuteBCA("C", gStrSql, 0)

            UpdateClosingBal("CL", "", Acno)
        Next
        MessageBox.Show("Completed !!!")
        Me.Close() : frmCustomerSearch.PickDetails(False)
    End Sub

    Private Sub GridICICIRecon_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles GridICICIRecon.CellMouseClick
        ' A click on the tag column toggles the cell, and any value other than Unchecked becomes
        ' Unchecked.
        If GridICICIRecon.CurrentCell.ColumnIndex = Me.BrTag.Index Then
            If GridICICIRecon.CurrentRow.Cells(Me.BrTag.Index).Value = CheckState.Unchecked Then
                GridICICIRecon.CurrentRow.Cells(Me.BrTag.Index).Value = CheckState.Checked
            Else
                GridICICIRecon.CurrentRow.Cells(Me.BrTag.Index).Value = CheckState.Unchecked
            End If
        End If
    End Sub


End Class
