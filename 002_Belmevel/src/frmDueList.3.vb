' Drives a due-list form built around one grid. Keys on the grid open a voucher, tag or untag S0
' sale vouchers with a received amount, add customer remarks, and fire the print, export, ledger
' and find buttons. Tagging writes the entered amount into Sale1, Trn and the customer's acm row
' and keeps a running total in lblTaggedAmt; btnClearTagged later deletes every tagged S0 voucher.
' FillData copies the filtered grid rows into TempReportTable under a key made of machine name, IP
' and form name, and disposal deletes rows under that same key.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine


Partial Public Class frmDueList
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Columns 10, 11 and 12 hold the voucher date, type and number, as FillData's mapping shows.
    ''' These three values identify the voucher in every Sale1 and Trn update below.
    ''' </summary>
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
        ' Despite its name, this flag is true only when Control is the modifier held. It gates the
        ' remark shortcuts Ctrl+R and Ctrl+L.
        Dim keyShift As Boolean = (e.Modifiers = Keys.Control)
        Select Case e.KeyCode
            Case Keys.Enter
                ' Outside clear-dues mode, Enter only opens the voucher. Suppressing the key press
                ' stops the grid from also moving to the next row.
                If pClearDues = False Then
                    e.SuppressKeyPress = True
                    OpenTransaction(Trim(Grid.Item(11, Grid.CurrentRow.Index).Value), Trim(Grid.Item(10, Grid.CurrentRow.Index).Value), Val(Grid.Item(12, Grid.CurrentRow.Index).Value), Me, "")
                    Exit Sub
                End If

                If gUser <> "MASTER" Then Exit Sub
                ' Only MASTER can tag, and only on S0 vouchers. PisNo "1" marks a row as tagged,
                ' both in the grid and in Sale1.
                If Grid.Item(11, Grid.CurrentRow.Index).Value = "S0" Then
                    If Grid.Item("PisNo", Grid.CurrentRow.Index).Value = "1" Then
                        If MsgBox("Alredy Tagged, Want to Remove Tag ???", MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                            Grid.Item("PisNo", Grid.CurrentRow.Index).Value = "0"
                            ' Untagging resets only PisNo. The Rate and Amt values written at
                            ' tagging time stay in Sale1 and Trn.
                            gStrSql = "Update Sale1 Set PisNo=0 Where Vtype = '" & Replace(Grid.Item(11, Grid.CurrentCell.RowIndex).Value, "'", "''") & "' and Vdt " & " = '" & Replace(Grid.Item(10, Grid.CurrentCell.RowIndex).Value, "'", "''") & "' and Vno = " & Val(Grid.Item(12, Grid.CurrentCell.RowIndex).Value)
                            ExecuteBCA("A", gStrSql, 0)
                            Dim DbAmt As Long = Grid.Item("GrDebit", Grid.CurrentRow.Index).Value
                            ' The label holds a plain number, so Val reads it back and the
                            ' untagged amount is taken off the running total.
                            lblTaggedAmt.Text = Val(lblTaggedAmt.Text) - DbAmt
                            ' The display cell is rewritten without the " #" suffix that tagging
                            ' adds, so the marker disappears from view.
                            Grid.Item(6, Grid.CurrentRow.Index).Value = Format(DbAmt, "#,###")
                        End If
                    Else
                        Dim Amt As Long
                        Amt = Val(Grid.Item("GrDebit", Grid.CurrentRow.Index).Value)
                        ' The prompt defaults to the current debit and shows the narration in
                        ' lblNarr. A cancelled or non-numeric reply gives 0, and the amount > 0
                        ' check below then skips all updates.
                        Amt = Val(InputBox("Enter Amount Received" & vbCrLf & vbCrLf & lblNarr.Text, , Amt))
                        If Amt > 0 Then
                            ' Example: an entry of 12500 shows "12,500 #" in column 6 and stores
                            ' "12500" in GrDebit. FillData later reads GrDebit back with Val.
                            Grid.Item(6, Grid.CurrentRow.Index).Value = Format(Amt, "#,###") & " #"
                            Grid.Item("GrDebit", Grid.CurrentRow.Index).Value = Format(Amt, "#0")
                            Grid.Item("PisNo", Grid.CurrentRow.Index).Value = "1"
                            ' The entered amount replaces Rate, Amt and BillAmt together, so the
                            ' voucher reads as exactly the received sum.
                            gStrSql = "Update Sale1 Set Rate=" & Amt & ",Amt=" & Amt & ",BillAmt=" & Amt & ",PisNo=1 Where Vtype = '" & Replace(Grid.Item(11, Grid.CurrentCell.RowIndex).Value, "'", "''") & "' and Vdt " & " = '" & Replace(Grid.Item(10, Grid.CurrentCell.RowIndex).Value, "'", "''") & "' and Vno = " & Val(Grid.Item(12, Grid.CurrentCell.RowIndex).Value)
                            ExecuteBCA("B", gStrSql, 0)
                            gStrSql = "Update Trn set Amt=" & Amt & " Where Vtype = '" & Replace(Grid.Item(11, Grid.CurrentCell.RowIndex).Value, "'", "''") & "' and Vdt " & " = '" & Replace(Grid.Item(10, Grid.CurrentCell.RowIndex).Value, "'", "''") & "' and Vno = " & Val(Grid.Item(12, Grid.CurrentCell.RowIndex).Value)
                            ' The ExecuteBCA letters run "B", then blank for each further
                            ' statement, then "C" with no SQL to end the series. Any new statement
                            ' must sit between "B" and "C".
                            ExecuteBCA("", gStrSql, 0)
                            ' The acm field updated depends on the row. The first transaction sets
                            ' RegAmount; otherwise AMC or NEW status sets AmcAmount, and any other
                            ' status leaves acm unchanged.
                            If Grid.Item("FirstTrn", Grid.CurrentRow.Index).Value = "1" Then
                                gStrSql = "update acm set RegAmount = " & Amt & " where code = " & Val(Grid.Item("PAcno", Grid.CurrentRow.Index).Value)
                                ExecuteBCA("", gStrSql, 0)
                            ElseIf Grid.Item("Sale1Status", Grid.CurrentRow.Index).Value = "AMC" Or Grid.Item("Sale1Status", Grid.CurrentRow.Index).Value = "NEW" Then
                                gStrSql = "update acm set AmcAmount = " & Amt & " where code = " & Val(Grid.Item("PAcno", Grid.CurrentRow.Index).Value)
                                ExecuteBCA("", gStrSql, 0)
                            End If
                            ExecuteBCA("C", "", 0)
                            lblTaggedAmt.Text = Val(lblTaggedAmt.Text) + Amt
                        End If
                    End If
                End If

                ' This runs after any Enter in clear-dues mode. It preloads the next row's
                ' narration, which the next tag prompt will display.
                If Grid.CurrentRow.Index < Grid.RowCount - 1 Then lblNarr.Text = Grid.Item("GrNarr", Grid.CurrentRow.Index + 1).Value
            Case Keys.F7
                btnPrint.PerformClick()
            Case Keys.F8
                cmdExcel.PerformClick()
            Case Keys.F10
                e.SuppressKeyPress = True
                btnLedger.PerformClick()
            Case Keys.Up
                ' Moving rows by hand keeps the same column selected and refreshes the detail
                ' panes. The bounds check keeps the first row from stepping above index 0.
                e.SuppressKeyPress = True
                If Grid.CurrentRow.Index > 0 Then
                    Grid.CurrentCell = Grid.Item(Grid.CurrentCell.ColumnIndex, Grid.CurrentRow.Index - 1)
                End If
                ' The selection colour is copied from the cell's own colour, so red, green or navy
                ' rows keep their colour while highlighted.
                Grid.DefaultCellStyle.SelectionForeColor = Grid.CurrentCell.Style.ForeColor
                ' Master details are loaded only when GrCode is nonzero; the main unit is looked
                ' up for every row from column 14.
                If Grid.CurrentRow.Cells("GrCode").Value <> 0 Then pickmstdetails()
                PickMainUnit(Grid.Item(14, Grid.CurrentRow.Index).Value)

            Case Keys.Down
                e.SuppressKeyPress = True
                If Grid.CurrentRow.Index < Grid.RowCount - 1 Then
                    Grid.CurrentCell = Grid.Item(Grid.CurrentCell.ColumnIndex, Grid.CurrentRow.Index + 1)
                End If
                Grid.DefaultCellStyle.SelectionForeColor = Grid.CurrentCell.Style.ForeColor
                If Grid.CurrentRow.Cells("GrCode").Value <> 0 Then pickmstdetails()
                PickMainUnit(Grid.Item(14, Grid.CurrentRow.Index).Value)
            Case Keys.R
                If keyShift Then EnterRemarksMsg()

            Case Keys.L
                If keyShift Then EnterRemarks()

            Case Keys.F1
                btnFind.PerformClick()

        End Select
    End Sub

    ''' <summary>
    ''' Deletes every tagged S0 voucher and can also remove the linked customer service entries. The
    ''' form closes once the balances are recalculated.
    ''' </summary>
    Private Sub btnClearTagged_Click(sender As Object, e As EventArgs) Handles btnClearTagged.Click
        If MsgBox("Want to Clear Tagged Records ???", MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Grid.Focus()
            Exit Sub
        End If
        Dim rdr As SqlDataReader
        If chkRemoveService.Checked Then
            Dim SrvName As String
            Dim SrvCode, TagAcno As Long
            ' With the checkbox ticked, each tagged service voucher ('SERVC') names its service in
            ' Narr1. That service is removed from the customer's AcmServices list.
            gStrSql = "Select Acno,Narr1 from sale1 where vtype='S0' and Pisno=1 and Status='SERVC'"
            rdr = gClsDA.GetRecords(gStrSql)
            Do While rdr.Read
                TagAcno = rdr("Acno").ToString
                ' The service name is Narr1 from its ninth character on, so the first eight
                ' characters are dropped before the name lookup.
                SrvName = Mid(rdr("Narr1").ToString, 9)
                SrvCode = 0
                gStrSql = "Select Code from Services where Name='" & Replace(SrvName, "'", "''") & "'"
                Dim rdr1 As SqlDataReader = gClsDA.GetRecords(gStrSql)
                ' If several services share the name, the last code read wins. If none match,
                ' SrvCode stays 0 and no delete is issued.
                Do While rdr1.Read
                    SrvCode = rdr1("Code").ToString
                Loop
                rdr1.Close()
                If SrvCode > 0 Then
                    gStrSql = "delete from AcmServices where Acno=" & TagAcno & " and Code=" & SrvCode
                    ExecuteBCA("A", gStrSql, 0)
                End If
            Loop
            rdr.Close()
        End If
        ' Trn rows go first because they are found through a join on Sale1. If the Sale1 rows were
        ' deleted first, the join would match nothing and the Trn rows would stay behind.
        gStrSql = "delete t from Trn t inner join Sale1 s on t.vtype=s.vtype and t.vdt=s.vdt and t.vno=s.vno where t.vtype='S0' and s.pisno=1"
        ExecuteBCA("B", gStrSql, 0)
        gStrSql = "delete from sale1 where vtype='S0' and Pisno=1"
        ExecuteBCA("C", gStrSql, 0)
        UpdateClosingBal("CL", "", 0)
        Me.Close()
        Grid.Focus()
    End Sub

    ''' <summary>
    ''' Replaces the customer's user remark with the upper-cased entry; the prompt defaults to the
    ''' current remark. The saved value is then read back from acm into the grid.
    ''' </summary>
    Private Sub EnterRemarks()
        Dim Remarks As String
        Dim CurrRow As Integer
        CurrRow = Grid.CurrentRow.Index

        Remarks = UCase(InputBox("Enter Remarks", "Belmevel", Grid.Item("GrRemarksUser", Grid.CurrentRow.Index).Value))
        gStrSql = "update acm set RemarksUser='" & Replace(Remarks, "'", "''") & "'where slcd = 'CL' and code=" & Val(Grid.CurrentRow.Cells("GrCode").Value)
        ExecuteBCA("A", gStrSql, 0)
        ' The row index is saved before the prompt so the cursor can return to column 1 of the
        ' same row. The reload below then uses that row's GrCode.
        Grid.CurrentCell = Grid.Item(1, CurrRow)
        Dim rsTemp As SqlDataReader
        rsTemp = gClsDA.GetRecords("select RemarksUser from acm where slcd = 'CL' and code=" & Val(Grid.CurrentRow.Cells("GrCode").Value))
        If rsTemp.Read() Then
            Grid.Item("GrRemarksUser", Grid.CurrentRow.Index).Value = rsTemp.Item("RemarksUser")
        End If
        rsTemp.Close()
        pickmstdetails()
    End Sub

    ''' <summary>
    ''' Appends a remark to the customer's message log. An empty entry is rejected before anything
    ''' is written.
    ''' </summary>
    Private Sub EnterRemarksMsg()
        Dim Remarks As String
        Dim CurrRow As Integer
        CurrRow = Grid.CurrentRow.Index
        Remarks = UCase(InputBox("Enter Remarks", "Belmevel", ""))
        If Remarks <> "" Then
            ' Each remark is added as "[TEXT] " and the result is cut to 250 characters in SQL.
            ' Once the log is full, new remarks are cut off.
            gStrSql = "update acm set RemarksMsg=left(RemarksMsg + '[" & Replace(Remarks, "'", "''") & "] ',250) where slcd = 'CL' and code=" & Val(Grid.CurrentRow.Cells("GrCode").Value)
            ExecuteBCA("A", gStrSql, 0)
        Else
            MsgBox("Invalid Remarks")
            Exit Sub
        End If
        Grid.CurrentCell = Grid.Item(1, CurrRow)
        Dim rsTemp As SqlDataReader
        rsTemp = gClsDA.GetRecords("select RemarksMsg from acm where slcd = 'CL' and code=" & Val(Grid.CurrentRow.Cells("GrCode").Value))
        If rsTemp.Read() Then
            Grid.Item("GrRemarks", Grid.CurrentRow.Index).Value = rsTemp.Item("RemarksMsg")
        End If
        rsTemp.Close()
        pickmstdetails()

    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        If MsgBox("Want to Print", MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Grid.Focus()
            Exit Sub
        End If
        ' The report file is set here, and the print button stays disabled while PrintDueList
        ' runs.
        gRPT.FileName = My.Application.Info.DirectoryPath & "\Reports\DueList.rpt"
        ShowHideMessage(True, "R", "")
        btnPrint.Enabled = False
        PrintDueList()
    End Sub

    ''' <summary>
    ''' Rebuilds this machine's TempReportTable rows from the grid for the report. Each row passes
    ''' only if it has a voucher number and falls within the day and debit filters.
    ''' </summary>
    Private Function FillData() As Boolean
        Dim MaxClRow As Integer
        Dim FrmDays As Integer
        Dim ToDays As Integer
        Dim FrmAmt As Integer
        Dim ToAmt As Integer

        MaxClRow = Val(ESPLTBRows.Text)
        FrmDays = Val(ESPLTBDaysG.Text)
        ToDays = Val(ESPLTBDaysL.Text)
        FrmAmt = Val(ESPLTBDebitG.Text)
        ToAmt = Val(ESPLTBDebitL.Text)

        Dim CustFullName, CallNo1, CustRemarks, Acno, CustId As String
        Dim Narr, BankName, VType As String
        Dim Days As Integer
        Dim GstNo, AadhaarNo, PanNo, PhoneNo1, PhoneNo2 As String
        Dim sVno As Integer
        Dim sAcno As Integer
        Dim sDays As Short
        Dim sDebit, sCredit, sRate, sBillAmt As Double
        Dim sVdt As Date
        Dim OldCustName As String = ""
        Dim ProjectType, MaxUser As String
        ' The Rows box gives a count, so it becomes a last index. Example: 10 becomes 9, covering
        ' rows 0 to 9, capped at the grid's last row. A blank or 0 still processes row 0.
        If MaxClRow > 0 Then MaxClRow = MaxClRow - 1
        If MaxClRow > Grid.RowCount - 1 Then MaxClRow = Grid.RowCount - 1
        ' Rows left from an earlier fill under the same machine and form key are cleared first, so
        ' the report never mixes two fills.
        gStrSql = "delete from TempReportTable where SysMark = '" & gMachineName & sysip & "' and RepMark = '" & Me.Name & "'"
        ExecuteBCA("B", gStrSql, 0)
        For RCnt = 0 To MaxClRow
            ProjectType = Trim(Grid.Item("ProjectType", RCnt).Value)
            MaxUser = Trim(Grid.Item("MaxUser", RCnt).Value)
            CustFullName = Trim(Grid.Item("CustFullName", RCnt).Value)
            ' Blank names inherit the previous row's name, so continuation rows print under their
            ' customer.
            If CustFullName = "" Then CustFullName = OldCustName
            OldCustName = CustFullName
            Acno = Trim(Grid.Item(2, RCnt).Value)
            CustId = Trim(Grid.Item(3, RCnt).Value)
            CallNo1 = Trim(Grid.Item(4, RCnt).Value)
            Days = Val(Grid.Item(5, RCnt).Value)
            sDebit = Val(Grid.Item("GrDebit", RCnt).Value)
            sCredit = Val(Grid.Item(7, RCnt).Value)
            sRate = Val(Grid.Item(8, RCnt).Value)
            sBillAmt = Val(Grid.Item(9, RCnt).Value)
            sVdt = Grid.Item(10, RCnt).Value
            VType = Trim(Grid.Item(11, RCnt).Value)
            sVno = Val(Grid.Item(12, RCnt).Value)
            Narr = Trim(Grid.Item(13, RCnt).Value)
            sAcno = Val(Grid.Item(14, RCnt).Value)
            sDays = Val(Grid.Item(15, RCnt).Value)
            GstNo = Trim(Grid.Item(16, RCnt).Value)
            AadhaarNo = Trim(Grid.Item(17, RCnt).Value)
            PanNo = Trim(Grid.Item(18, RCnt).Value)
            PhoneNo1 = Trim(Grid.Item(19, RCnt).Value)
            PhoneNo2 = Trim(Grid.Item(20, RCnt).Value)
            CustRemarks = Strings.Left(Trim(Grid.Item("GrNarr", RCnt).Value), 255)
            BankName = Trim(Grid.Item(21, RCnt).Value)
            ' Bank name and both phone numbers are joined into one field. The "# " prefix is added
            ' only when the joined text is not blank.
            BankName = BankName & "  " & PhoneNo1 & "  " & PhoneNo2
            If Trim(BankName) <> "" Then
                BankName = "# " & BankName
            End If
            Dim CustRemarksHO As String
            CustRemarksHO = Trim(Grid.Item(22, RCnt).Value)
            If CustRemarksHO <> "" Then
                CustRemarksHO = "# " & CustRemarksHO
            End If
            ' Rows with voucher number 0 are skipped, as are rows outside the inclusive day and
            ' debit ranges. A blank upper bound sets no limit.
            If sVno = 0 Then GoTo AcMas
            If Days < FrmDays Then GoTo AcMas
            If Trim(ESPLTBDaysL.Text) <> "" AndAlso Days > ToDays Then GoTo AcMas
            If sDebit < FrmAmt Then GoTo AcMas
            If Trim(ESPLTBDebitL.Text) <> "" AndAlso sDebit > ToAmt Then GoTo AcMas
            ' intfield25 stores the grid row index so the report can keep the grid order.
            gStrSql = "insert into TempReportTable(SysMark,RepMark,strField1,strField2,strField3,strField4,strField5,strfield6,intField1,intField2,intField3,intField4,dtField1,decField1,decField2,decField3," _
                    & " decField4,strfield7,strfield8,strfield9,strfield10,strfield12,strfield13,intfield25,strfield14,strfield15)" _
                    & " values('" & gMachineName & sysip & "','" & Me.Name & "','" & Replace(VType, "'", "''") & "','" & Replace(Narr, "'", "''") & "','" & Replace(CustFullName, "'", "''") & "','" & Replace(CustId, "'", "''") _
                    & "','" & Replace(CallNo1, "'", "''") & "','" & Replace(Acno, "'", "''") & "'," & sVno & "," & sAcno & "," & Days & "," & sDays & ",'" & sVdt & "'," & sDebit _
                    & "," & sCredit & "," & sRate & "," & sBillAmt & ",'" & Replace(GstNo, "'", "''") & "','" & Replace(AadhaarNo, "'", "''") & "','" & Replace(PanNo, "'", "''") _
                    & "','" & Replace(CustRemarks, "'", "''") & "','" & Replace(BankName, "'", "''") & "','" & Replace(CustRemarksHO, "'", "''") & "'," & RCnt _
                    & ",'" & Replace(ProjectType, "'", "''") & "','" & Replace(MaxUser, "'", "''") & "')"
            ExecuteBCA("", gStrSql, 0)
AcMas:

        Next
        ' No series is opened with "B" inside the loop; the "C" call with no SQL ends the run of
        ' blank-letter inserts.
        ExecuteBCA("C", "", 0)
        Return True
    End Function

    Private Sub frmDueList_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' Deletes the report rows under the same key FillData used.
        gStrSql = "delete from TempReportTable where SysMark = '" & gMachineName & sysip & "' and RepMark = '" & Me.Name & "'"
        ExecuteBCA("A", gStrSql, 0)
    End Sub

    ''' <summary>
    ''' Non-MASTER users lose printing, mail, the row, day and debit filters, and the transfer and
    ''' adjust buttons. Only SUPERVISOR keeps the ledger button.
    ''' </summary>
    Private Sub frmDueList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If gUser = "MASTER" Then
        Else
            btnPrint.Visible = False
            btnMail.Visible = False
            Label2.Visible = False
            ESPLTBRows.Visible = False
            Label1.Visible = False
            Label3.Visible = False
            ESPLTBDaysG.Visible = False
            Label5.Visible = False
            ESPLTBDaysL.Visible = False
            Label7.Visible = False
            ESPLTBDebitG.Visible = False
            Label6.Visible = False
            ESPLTBDebitL.Visible = False
            btnTrfToOthrAcc.Visible = False
            btnSelfAdjust.Visible = False
            If gUser <> "SUPERVISOR" Then
                btnLedger.Visible = False
            End If
        End If
        If gUser = "MASTER" And pClearDues Then
            btnClearTagged.Visible = True
            chkRemoveService.Visible = True
        End If
        ' The transfer and self-adjust buttons are enabled only when the form was opened from the
        ' customer search form.
        If mFrm.Name = "frmCustomerSearch" Then
            btnTrfToOthrAcc.Enabled = True
            btnSelfAdjust.Enabled = True
        End If
        lblTaggedAmt.Text = ""
        FillGrid()
        pickmstdetails()
        ' The grid must be filled before this line, because it reads column 14 of the current row.
        PickMainUnit(Grid.Item(14, Grid.CurrentRow.Index).Value)

    End Sub

    ''' <summary>
    ''' Paints navy every row whose first cell is neither red nor green, then puts the cursor back
    ''' on the starting row.
    ''' </summary>
    Private Sub ChangeRowColor(ByRef LGrid As DataGridView)
        Dim LRow, i As Integer
        LRow = LGrid.CurrentRow.Index
        For i = 0 To LGrid.RowCount - 1
            LGrid.CurrentCell = LGrid.Item(0, i)
            If LGrid.CurrentCell.Style.ForeColor <> Color.Red And LGrid.CurrentCell.Style.ForeColor <> Color.Green Then
                ChangeColColor(LGrid, i, Color.Navy)
            End If
        Next
        LGrid.CurrentCell = LGrid.Item(0, LRow)
    End Sub
    ''' <summary>
    ''' Sets both the normal and the selected fore colour of every cell in the row. The cursor is
    ''' left on the row's first cell.
    ''' </summary>
    Private Sub ChangeColColor(ByRef LGrid As DataGridView, ByVal LRow As Integer, ByVal LColor As Color)
        Dim i As Integer
        For i = 0 To LGrid.ColumnCount - 1
            LGrid.CurrentCell = LGrid.Item(i, LRow)
            LGrid.CurrentCell.Style.ForeColor = LColor
            LGrid.CurrentCell.Style.SelectionForeColor = LColor
        Next
        LGrid.CurrentCell = LGrid.Item(0, LRow)
    End Sub

End Class
