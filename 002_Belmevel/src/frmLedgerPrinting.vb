' Windows form that picks ledger accounts and prints or mails their ledger statements for a date
' range. btnOk's FillGrid fills the grid from acm using the ledger, type or unit and name-range
' filters; btnAdd, Pick and btnDelete then edit that list. btnPrint turns each listed account's
' trn rows into opening, transaction and closing rows in TempReportTable. CalculateBalance then
' writes running balances onto those rows, and LedgerPrinting.rpt shows them. Rows are keyed by
' gMachineName & sysip plus Me.Name, so each workstation and form reads and deletes only its own
' rows.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient

Public Class frmLedgerPrinting
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Owner form passed to frmEmail.Show; set through InvokingObject.
    ''' </summary>
    Dim mfrm As Form
    Private mInvoked As Boolean

    ''' <summary>
    ''' The form has two modes. While gbDate is enabled, Exit closes the form. After btnOk has
    ''' filled the list, Exit returns to filter mode and resets the grid to 40 blank rows and the
    ''' count to zero.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        If dtpFrom.Enabled = True Then
            Me.Close()
        Else
            gbDate.Enabled = True
            gbPrint.Enabled = False
            dtpFrom.Focus()
            lblTR.Text = 0
            Grid.RowCount = 0
            Grid.RowCount = 40

        End If

    End Sub
    ''' <summary>
    ''' Setting this also sets mInvoked, so the flag shows the form was opened by another form.
    ''' </summary>
    Public Property InvokingObject() As Form
        Get
            Return (mfrm)
        End Get
        Set(ByVal value As Form)
            mfrm = value
            mInvoked = True
        End Set
    End Property


    ''' <summary>
    ''' Filling the grid switches to list mode: the filters are locked and the print group is
    ''' unlocked.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        FillGrid()
        gbPrint.Enabled = True
        gbDate.Enabled = False
    End Sub

    ''' <summary>
    ''' Focus cannot leave the To date while it is earlier than the From date, so the range used by
    ''' the queries is never reversed.
    ''' </summary>
    Private Sub dtpTo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtpTo.Validating
        If dtpTo.Value < dtpFrom.Value Then
            e.Cancel = True
        Else
            e.Cancel = False
        End If
    End Sub

    ''' <summary>
    ''' Builds a WHERE clause from the filters, reads matching acm rows into the grid one per row,
    ''' and pads the grid to 40 rows. Column 2 holds the account code, and code 0 or blank marks an
    ''' empty row for every other method.
    ''' </summary>
    Private Sub FillGrid()
        Call GenaralDataProcedures.ShowHideMessage(True, "D", "")

        Grid.RowCount = 0
        lblTR.Text = "0"

        Dim cRstList As SqlDataReader
        Dim xstr As String

        ' Combo items are a label padded to 30 characters followed by the code. Mid(...,31)
        ' therefore gives the code, for example "GL" from "General Ledger" plus 16 spaces plus
        ' "GL".
        xstr = " Where code <> 0 and slcd = '" & Mid(CmbSlcd.SelectedItem.ToString, 31) & "' "

        If Mid(CmbSlcd.SelectedItem.ToString, 31) = "GL" Then
            ' GL type items are padded to 40 characters, so position 41 gives the single-letter
            ' type.
            xstr = xstr & " and GlType='" & Mid(cmbGltype.SelectedItem.ToString, 41) & "'"
        End If

        ' For CL, item 0 is the blank entry added by FillMainUnit, which means no unit filter.
        ' Other items are padded to 50 characters with the unit code from position 51.
        If Mid(CmbSlcd.SelectedItem.ToString, 31) = "CL" And cmbGltype.SelectedIndex <> 0 Then
            xstr = xstr & " and cunit=" & Mid(cmbGltype.SelectedItem.ToString, 51) & ""
        End If

        ' The name range becomes a LIKE character class on the first letter. From "A" and To "C"
        ' gives '[A-C]%'. From "M" alone gives '[M-Z]%'. To "D" alone gives '[1-D]%'.
        If Trim(txtNameFrom.Text) <> "" Or Trim(txtNameTo.Text) <> "" Then
            If Trim(txtNameFrom.Text) <> "" And Trim(txtNameTo.Text) <> "" Then
                xstr = xstr & " and name like '[" & Replace(Trim(txtNameFrom.Text), "'", "''") & "-" & Replace(Trim(txtNameTo.Text), "'", "''") & "]%'"
            ElseIf Trim(txtNameFrom.Text) <> "" And Trim(txtNameTo.Text) = "" Then
                xstr = xstr & " and name like '[" & Replace(Trim(txtNameFrom.Text), "'", "''") & "-" & "Z]%'"
            Else
                xstr = xstr & " and name like '[" & "1" & "-" & Replace(Trim(txtNameTo.Text), "'", "''") & "]%'"
            End If
        End If

        ' Inactive accounts are still listed if their inactive date falls on or after the From
        ' date.
        xstr += " and (inactivedate is NULL or inactivedate >='" & Format(dtpFrom.Value, "dd-MMM-yyyy") & "')"

        ' Loop writes go to Grid.CurrentRow. A fresh row is added, and the current cell is stepped
        ' down after each record, so that each record lands on the next row.
        Grid.Rows.Add()

        ' An empty altercode is shown as "---". btnPrint converts "---" back to an empty string
        ' before storing it.
        gStrSql = "Select case when altercode = '' then '---' else altercode end,name,code,slcd,gltype,Status from acm " + xstr & " and (sysrec <> 'T' or sysrec is null) and not code in (-500,-300,-201,-200) order by name,code"

        cRstList = gClsDA.GetRecords(gStrSql)
        Do While cRstList.Read
            Grid.Item(0, Grid.CurrentRow.Index).Value = cRstList(0).ToString
            Grid.Item(1, Grid.CurrentRow.Index).Value = cRstList(1).ToString
            If cRstList("Status").ToString = "*" Then
                ' For inactive accounts (Status "*"), the name is cut or padded to 45 characters
                ' and then marked. A 10-character name gets 35 spaces before "- InActive".
                Grid.Item(1, Grid.CurrentRow.Index).Value = Microsoft.VisualBasic.Left(cRstList(1).ToString, 45) + Space(45 - Len(Microsoft.VisualBasic.Left(cRstList(1).ToString, 45))) + "- InActive"
            End If
            Grid.Item(2, Grid.CurrentRow.Index).Value = cRstList(2).ToString
            Grid.Item(3, Grid.CurrentRow.Index).Value = cRstList(3).ToString
            Grid.Item(4, Grid.CurrentRow.Index).Value = cRstList(4).ToString
            lblTR.Text = Val(lblTR.Text) + 1
            Grid.Rows.Add()
            Grid.CurrentCell = Grid(Grid.CurrentCell.ColumnIndex, Grid.CurrentCell.RowIndex + 1)
        Loop

        cRstList.Close()

        ' Keeps at least 40 rows visible, matching the grid size set at load and on exit.
        While Grid.RowCount < 40
            Grid.Rows.Add()
        End While

        ' Re-applies widths and styles after the rows are rebuilt.
        Call InitGrid()

        Grid.Focus()
        Call GenaralDataProcedures.ShowHideMessage(False, "D", "")
    End Sub

    Private Sub InitGrid()
        With Grid
            .Columns(0).HeaderText = "Code"
            .Columns(0).Width = 197
            .Columns(1).HeaderText = "Name"
            .Columns(1).Width = 606
            .Columns(2).Width = .Columns(2).MinimumWidth
            .Columns(3).Width = .Columns(3).MinimumWidth


            .RowsDefaultCellStyle.Font = New Font("Courier New", 12, FontStyle.Bold)

            .Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable

            .ColumnHeadersDefaultCellStyle.Font = New Font("Times New Roman", 12, FontStyle.Bold)
            .ColumnHeadersDefaultCellStyle.BackColor = Color.Maroon
            .ColumnHeadersDefaultCellStyle.ForeColor = Color.White
            .DefaultCellStyle.SelectionBackColor = Color.Pink
            .DefaultCellStyle.SelectionForeColor = Color.Navy
        End With
    End Sub

    Private Sub dtpFrom_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpFrom.LostFocus

    End Sub

    Private Sub AllCtrlGotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpFrom.GotFocus, btnExit.GotFocus

    End Sub

    ''' <summary>
    ''' Enter opens the account search through btnAdd, and F7 prints. SuppressKeyPress stops Enter
    ''' from also moving the grid to the next row.
    ''' </summary>
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown

        Select Case e.KeyCode
            Case Keys.Return
                e.SuppressKeyPress = True
                btnAdd.PerformClick()
            Case Keys.F7
                e.SuppressKeyPress = True
                btnPrint.PerformClick()
        End Select


    End Sub
    ''' <summary>
    ''' Adds one GL account by code at the current grid row, using the same column layout as
    ''' FillGrid. It returns False without querying when CheckCode finds the code already listed. It
    ''' returns True only when acm has a GL row with that code.
    ''' </summary>
    Public Function Pick(ByVal LCode As Long) As Boolean

        If CheckCode(LCode) = True Then Exit Function
        gStrSql = "Select code,case when altercode = '' then '---' else altercode end,name,slcd from Acm where slcd = 'GL' and code = " & LCode

        Dim cRstList As SqlDataReader

        cRstList = gClsDA.GetRecords(gStrSql)
        Do While cRstList.Read
            ' When the current row is within the last two rows, a row is added so that a blank row
            ' stays below the new entry.
            If Grid.CurrentRow.Index > Grid.RowCount - 3 Then
                Grid.Rows.Add()
            End If
            Grid.Item(0, Grid.CurrentRow.Index).Value = cRstList(1).ToString
            Grid.Item(1, Grid.CurrentRow.Index).Value = cRstList(2).ToString
            Grid.Item(2, Grid.CurrentRow.Index).Value = cRstList(0).ToString
            Grid.Item(3, Grid.CurrentRow.Index).Value = cRstList(3).ToString
            lblTR.Text = Val(lblTR.Text) + 1
            ' Moves the selection down so that the next pick goes into the following row.
            System.Windows.Forms.SendKeys.Send("{Down}")
            Pick = True
        Loop
        cRstList.Close()
    End Function

    Public Sub Reset()
        Grid.Focus()
    End Sub

    Private Sub frmLedgerPrinting_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        dtpFrom.Focus()
    End Sub

    ''' <summary>
    ''' Removes this workstation's report rows for this form when the form is disposed.
    ''' </summary>
    Private Sub frmLedgerPrinting_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        gStrSql = "delete from TempReportTable where SysMark = '" & gMachineName & sysip & "' and RepMark = '" & Me.Name & "'"
        Call ExecuteBCA("A", gStrSql, 0)
    End Sub

    Private Sub frmLedgerPrinting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' If FinancialYear returns N, the default range runs from 01-Apr of N-1 to 31-Mar of N.
        dtpFrom.Value = "01-Apr-" & FinancialYear(gServerDate) - 1
        dtpTo.Value = "31-Mar-" & FinancialYear(gServerDate)

        Call InitGrid()

        Grid.RowCount = 40
        Call FillSlcd()
    End Sub
    ''' <summary>
    ''' Opens the search only from an empty row, so an existing account is not overwritten. The
    ''' search is limited to "GL", and this form is hidden while the search is open.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Grid.Focus()
        If Val(Grid.Item(2, Grid.CurrentRow.Index).Value) <> 0 Then Exit Sub
        frmLedgerSearch.Slcd = "GL"
        frmLedgerSearch.InvokingObject = Me
        ShowForm(frmLedgerSearch, MainScreen)
        Me.Hide()
    End Sub

    ''' <summary>
    ''' After removing the row, a blank row is appended so the grid keeps its size and the blank
    ''' rows stay at the end.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Grid.Focus()
        If Val(Grid.Item(2, Grid.CurrentRow.Index).Value) = 0 Then Exit Sub
        Grid.Rows.Remove(Grid.CurrentRow)
        lblTR.Text = Val(lblTR.Text) - 1
        Grid.Rows.Add()
    End Sub

    ''' <summary>
    ''' Scans every grid row for the code in column 2 and warns on the first match.
    ''' </summary>
    Private Function CheckCode(ByVal LCode As Long) As Boolean
        Dim I As Integer
        For I = 0 To Grid.RowCount - 1
            If Val(Grid.Item(2, I).Value) = LCode Then
                MsgBox("Account already selected", MsgBoxStyle.Information)
                CheckCode = True
                Exit For
            End If
        Next

    End Function

    ''' <summary>
    ''' Clears earlier rows for this workstation and form, then loads each listed account's data.
    ''' After that it updates contra-account details, computes running balances, and opens the
    ''' report.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Grid.Focus()

        Call GenaralDataProcedures.ShowHideMessage(True, "R", "")

        gStrSql = "delete from TempReportTable where SysMark = '" & gMachineName & sysip & "' and RepMark = '" & Me.Name & "'"
        Call ExecuteBCA("B", gStrSql, 0)

        Dim I As Integer
        Dim LAcNo As Long, K As Integer, LOp As Double, LCl As Double



        For I = 0 To Grid.RowCount - 1
            LAcNo = Val(Grid.Item(2, I).Value)
            ' The first empty row ends the list, so only accounts above any blank row are printed.
            If LAcNo = 0 Then Exit For

            ' The opening balance is taken at the From date. The closing balance is taken at the
            ' day after the To date, so that day's vouchers are included.
            LOp = GetOpBal(Trim(Grid.Item(3, I).Value), LAcNo, dtpFrom.Value, False, False, False, False, False)
            LCl = GetOpBal(Trim(Grid.Item(3, I).Value), LAcNo, DateAdd(DateInterval.Day, 1, dtpTo.Value), True, False, False, False, False)


            ' Copies the account's vouchers in range into TempReportTable with intField4 = 2. Dr
            ' amounts go to decField1 and Cr amounts to decField2, and the contra ledger and
            ' account go to strField6 and intField2.
            gStrSql = "insert into TempReportTable(SysMark,RepMark,strField1,strField2,strField3,intField1" & _
                      ",strField4,strField5,strField6,intField2,strField7,strField8,dtField1,intField3,decField1,decField2,intField4) " & _
                      " select '" & gMachineName & sysip & "','" & Me.Name & "','" & _
                       IIf((Trim(Grid.Item(0, I).Value) = "---"), "", Replace(Trim(Grid.Item(0, I).Value), "'", "''")) & "','" & _
                       Replace(Trim(Grid.Item(1, I).Value), "'", "''") & "','" & Replace(Trim(Grid.Item(3, I).Value), "'", "''") & "'," & Val(Grid.Item(2, I).Value) & ",'',''," & _
                      "crslcd,cracno,narr,vtype,vdt,vno,case when dc = 'Dr' then amt else 0 end,case when dc = 'Cr' then amt else 0 end,2 " & _
                      " from trn where slcd = '" & Replace(Trim(Grid.Item(3, I).Value), "'", "''") & "' and acno = " & Val(Grid.Item(2, I).Value) & " and vdt between '" & dtpFrom.Value & "' and '" & dtpTo.Value & "'"

            ' Only the "PA" ledger includes vouchers whose cash flag is 'Y'.
            If Mid(CmbSlcd.SelectedItem.ToString, 31) <> "PA" Then
                gStrSql = gStrSql & " and cash <> 'Y'"
            End If

            gStrSql = gStrSql & " order by vdt,vtype,vno"

            Call ExecuteBCA("", gStrSql, K)
            ' Opening and closing rows are added only when K, passed to ExecuteBCA with the
            ' insert, comes back above zero.
            If K > 0 Then
                ' Opening row, with intField4 = 1. LOp = 1500 stores 1500 in decField3 and 0 in
                ' decField4. LOp = -200 stores 0 and 200, with -200 in decField12.
                gStrSql = "insert into TempReportTable(SysMark,RepMark,strField1,strField2,strField3,intField1,strField4,strField5,strField6,intField2,strField9,strField8,dtField1,intField3,decField3,decField4,decField12,intField4,strField7) " & _
                          "values('" & gMachineName & sysip & "','" & Me.Name & "','" & IIf((Trim(Grid.Item(0, I).Value) = "---"), "", Replace(Trim(Grid.Item(0, I).Value), "'", "''")) & "','" & Replace(Trim(Grid.Item(1, I).Value), "'", "''") & "','" & Replace(Trim(Grid.Item(3, I).Value), "'", "''") & "'," & Val(Grid.Item(2, I).Value) & ",'','','',0,'OPENING BALANCE','','',0," & _
                          IIf(LOp > 0, LOp, 0) & "," & IIf(LOp < 0, Math.Abs(LOp), 0) & "," & IIf(LOp < 0, LOp, 0) & ",1,'')"

                Call ExecuteBCA("", gStrSql, 0)

                ' Closing row, with intField4 = 3 and dated at the To date. The sign of LCl is
                ' split into decField5 and decField6, in the same way as the opening row.
                gStrSql = "insert into TempReportTable(SysMark,RepMark,strField1,strField2,strField3,intField1,strField4,strField5,strField6,intField2,strField10,strField8,dtField1,intField3,decField5,decField6,intField4,strField7) " & _
                          "values('" & gMachineName & sysip & "','" & Me.Name & "','" & IIf((Trim(Grid.Item(0, I).Value) = "---"), "", Replace(Trim(Grid.Item(0, I).Value), "'", "''")) & "','" & Replace(Trim(Grid.Item(1, I).Value), "'", "''") & "','" & Replace(Trim(Grid.Item(3, I).Value), "'", "''") & "'," & Val(Grid.Item(2, I).Value) & ",'','','',0,'CLOSING BALANCE','','" & dtpTo.Value & "',0," & _
                          IIf(LCl > 0, LCl, 0) & "," & IIf(LCl < 0, Math.Abs(LCl), 0) & ",3,'')"

                Call ExecuteBCA("", gStrSql, 0)
            End If
        Next


        ' Fills strField4 and strField5 with the contra account's altercode and name from acm. It
        ' also sets decfield7 to Dr minus Cr, which is the per-row movement summed by
        ' CalculateBalance.
        gStrSql = "update TempReportTable set TempReportTable.strField4 = acm.altercode,TempReportTable.strField5 = acm.name , decfield7 = decfield1-decfield2 from TempReportTable inner join acm on TempReportTable.strField6 = acm.slcd and TempReportTable.intField2 = acm.code " & _
                  " where TempReportTable.SysMark = '" & gMachineName & sysip & "' and TempReportTable.RepMark = '" & Me.Name & "'"
        Call ExecuteBCA("C", gStrSql, 0)

        Call CalculateBalance()

        DirectCast(gRPT, ReportDocument).FileName = My.Application.Info.DirectoryPath & "\ReportsStnd\LedgerPrinting.rpt"
        GenDsn()

        ' The report reads only this workstation's and this form's rows.
        DirectCast(gRPT, ReportDocument).RecordSelectionFormula = "{TempReportTable.SysMark} = '" & gMachineName & sysip & "' and {TempReportTable.RepMark} = '" & Me.Name & "'"
        CType(DirectCast(gRPT, ReportDocument).ReportDefinition.ReportObjects.Item("CompName"), TextObject).Text = gCompName
        CType(DirectCast(gRPT, ReportDocument).ReportDefinition.ReportObjects.Item("CompAddress"), TextObject).Text = gCompAddress
        CType(DirectCast(gRPT, ReportDocument).ReportDefinition.ReportObjects.Item("TelNo"), TextObject).Text = gCompTel

        ' For GL the caption comes from the GL type label, for example "EXPENSE LEDGER". Otherwise
        ' it is the ledger label in upper case, for example "SALE LEDGER".
        If Mid(CmbSlcd.SelectedItem.ToString, 31) = "GL" Then
            CType(DirectCast(gRPT, ReportDocument).ReportDefinition.ReportObjects.Item("Caption"), TextObject).Text = UCase(Trim(Mid(cmbGltype.SelectedItem.ToString, 1, 40))) & " LEDGER"
        Else
            CType(DirectCast(gRPT, ReportDocument).ReportDefinition.ReportObjects.Item("Caption"), TextObject).Text = UCase(Trim(Mid(CmbSlcd.SelectedItem.ToString, 1, 30)))
        End If

        CType(DirectCast(gRPT, ReportDocument).ReportDefinition.ReportObjects.Item("FromTo"), TextObject).Text = "From : " & Format(dtpFrom.Value, "dd-MMM-yyyy") & _
                                                                                                "    To : " & Format(dtpTo.Value, "dd-MMM-yyyy")
        ' The formula text must be a quoted literal, so 'Y' or 'N' is passed together with its
        ' quotes.
        DirectCast(gRPT, ReportDocument).DataDefinition.FormulaFields.Item("AccountName").Text = IIf(ChkAccName.Checked = True, "'Y'", "'N'")


        With frmViewReport
            .crvView.ReportSource = gRPT
            ShowForm(frmViewReport, Me.MdiParent)
        End With

        Call GenaralDataProcedures.ShowHideMessage(False, "D", "")

    End Sub

    ''' <summary>
    ''' Writes a running balance onto each transaction row of each listed account. The balance is
    ''' stored as text in strfield12, its absolute value in decfield8, and " Dr" or " Cr" in
    ''' strfield11.
    ''' </summary>
    Private Sub CalculateBalance()
        Dim I As Integer, Balance As Double, OpBal As Double, curdrcr As String, curbalance As String, K As Integer
        Dim crec As SqlDataReader, LAcno As Integer

        ' The identity column Rec gives each temp row a number, so each update can target exactly
        ' one row.
        gStrSql = "alter table TempReportTable add Rec integer identity(1,1)"
        Call ExecuteBCA("A", gStrSql, 0)

        For I = 0 To Grid.RowCount - 1
            LAcno = Val(Grid.Item(2, I).Value)

            ' Opening balance at the From date, the same start figure btnPrint uses for the
            ' opening row.
            OpBal = GetOpBal(Trim(Grid.Item(3, I).Value), LAcno, dtpFrom.Value, False, False, False, False, False)

            Call ExecuteBCA("B", "", 0)

            ' intfield3 <> 0 skips the opening and closing rows, which store 0 there. Rows come in
            ' voucher date, type and number order, so the balance builds in that order.
            gStrSql = "select isnull(decfield7,0) as balance,Rec,intfield1 from TempReportTable" & _
                   " where TempReportTable.SysMark = '" & gMachineName & sysip & "' and TempReportTable.RepMark = '" & Me.Name & "' and intfield1 =" & LAcno & "  and intfield3 <> 0 order by dtfield1,strfield8,intfield3"

            crec = gClsDA.GetRecords(gStrSql, gSqlTransaction)
            If crec.HasRows = True Then
                crec.Read()
                K = crec("intfield1")
                ' The first row starts from the opening balance. With OpBal 1000 and a first Dr of
                ' 200, the result is "1200.00 Dr". A later Cr of 1500 brings it to -300, which is
                ' shown as "300.00 Cr".
                Balance = OpBal + crec("balance")
                ' A balance that rounds to zero is shown as "-" with no Dr/Cr marker.
                If Math.Round(Balance) <> 0 Then
                    curdrcr = IIf(Balance > 0, " Dr", " Cr")
                    curbalance = Format(Math.Abs(Balance), "#0.00") & curdrcr
                Else
                    curdrcr = ""
                    curbalance = "-"
                End If
            Else
                ' Accounts or blank rows with no matching temp rows skip straight to the closing
                ' ExecuteBCA("C") call and crec.Close.
                GoTo lnext
            End If

            gStrSql = "update TempReportTable set strfield12 ='" & curbalance & "',decfield8=" & Math.Abs(Balance) & ",strfield11 ='" & curdrcr & "' where TempReportTable.SysMark = '" & gMachineName & sysip & "' and TempReportTable.RepMark = '" & Me.Name & "' and rec = " & crec("rec") & " and intfield1=" & K
            Call ExecuteBCA("", gStrSql, 0)

            Do While crec.Read()
                If K <> crec("intfield1") Then
                    Balance = 0
                End If
                K = crec("intfield1")
                Balance = Balance + crec("Balance")
                If Math.Round(Balance) <> 0 Then
                    curdrcr = IIf(Balance > 0, " Dr", " Cr")
                    curbalance = Format(Math.Abs(Balance), "#0.00") & curdrcr
                Else
                    curdrcr = ""
                    curbalance = "-"
                End If
                gStrSql = "update TempReportTable set strfield12 ='" & curbalance & "',decfield8=" & Math.Abs(Balance) & ",strfield11 ='" & curdrcr & "' where TempReportTable.SysMark = '" & gMachineName & sysip & "' and TempReportTable.RepMark = '" & Me.Name & "' and rec = " & crec("rec") & " and intfield1=" & K
                Call ExecuteBCA("", gStrSql, 0)
            Loop
lnext:
            Call ExecuteBCA("C", "", 0)
            crec.Close()

        Next

        gStrSql = "alter table TempReportTable drop column rec"

    End Sub
    ''' <summary>
    ''' Each label is padded to exactly 30 characters before the two-letter code, which is what the
    ''' Mid(...,31) checks rely on.
    ''' </summary>
    Private Sub FillSlcd()
        CmbSlcd.Items.Clear()

        CmbSlcd.Items.Add(Microsoft.VisualBasic.Left("General Ledger" + Space(30), 30) & "GL")
        CmbSlcd.Items.Add(Microsoft.VisualBasic.Left("Sale Ledger" + Space(30), 30) & "SA")
        CmbSlcd.Items.Add(Microsoft.VisualBasic.Left("Personal Ledger" + Space(30), 30) & "PA")
        CmbSlcd.Items.Add(Microsoft.VisualBasic.Left("Customer Ledger" + Space(30), 30) & "CL")

        CmbSlcd.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Each label is padded to 40 characters before the type letter. Index 0 ("Expense") is a real
    ''' filter, not an "all" choice.
    ''' </summary>
    Private Sub FillGltype()
        cmbGltype.Items.Clear()

        cmbGltype.Items.Add(Microsoft.VisualBasic.Left("Expense" + Space(40), 40) & "E")
        cmbGltype.Items.Add(Microsoft.VisualBasic.Left("Fixed Assets" + Space(40), 40) & "F")
        cmbGltype.Items.Add(Microsoft.VisualBasic.Left("General" + Space(40), 40) & "G")
        cmbGltype.Items.Add(Microsoft.VisualBasic.Left("Income" + Space(40), 40) & "I")
        cmbGltype.Items.Add(Microsoft.VisualBasic.Left("Staff" + Space(40), 40) & "S")

        cmbGltype.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Lists acm "CL" rows with cunit = -1 as main units. The leading blank item lets FillGrid
    ''' treat index 0 as no unit filter.
    ''' </summary>
    Private Sub FillMainUnit()

        cmbGltype.Items.Clear()
        Dim cRsTemp As SqlDataReader

        cRsTemp = gClsDA.GetRecords("select name,code from acm where slcd = 'CL' and cunit = -1 order by name")
        cmbGltype.Items.Add("")
        Do While cRsTemp.Read
            cmbGltype.Items.Add(Microsoft.VisualBasic.Left(cRsTemp("name").ToString & Space(50), 50) & cRsTemp("code"))
        Loop
        cRsTemp.Close()
        cmbGltype.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' cmbGltype is shared: it holds GL types for "GL" and main units for "CL", and is hidden for
    ''' the other ledgers. Its position and width change with its content.
    ''' </summary>
    Private Sub CmbSlcd_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbSlcd.SelectedIndexChanged
        If Mid(CmbSlcd.SelectedItem.ToString, 31) = "GL" Or Mid(CmbSlcd.SelectedItem.ToString, 31) = "CL" Then
            If Mid(CmbSlcd.SelectedItem.ToString, 31) = "GL" Then
                Label7.Text = "GL Type :"
                cmbGltype.Width = 157
                cmbGltype.Left = 261
                FillGltype()
            Else
                Label7.Text = "Main Unit :"
                cmbGltype.Width = 266
                cmbGltype.Left = 167
                FillMainUnit()
            End If
            cmbGltype.Visible = True
            Label7.Visible = True
        Else
            cmbGltype.Visible = False
            Label7.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Builds the same caption as the report and uses it for the mail subject, with the dates
    ''' formatted dd-MMM-yyyy. The mail form is owned by mfrm.
    ''' </summary>
    Private Sub btnMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMail.Click
        Grid.Focus()

        Dim tcaption As String
        If Mid(CmbSlcd.SelectedItem.ToString, 31) = "GL" Then
            tcaption = UCase(Trim(Mid(cmbGltype.SelectedItem.ToString, 1, 40))) & " LEDGER"
        Else
            tcaption = UCase(Trim(Mid(CmbSlcd.SelectedItem.ToString, 1, 30)))
        End If

        frmEmail.LCaption = tcaption
        frmEmail.InvokingObject = Me
        frmEmail.txtsub.Text = tcaption & " from " & Format(dtpFrom.Value, "dd-MMM-yyyy") & " to " & Format(dtpTo.Value, "dd-MMM-yyyy")
        frmEmail.Show(mfrm)

    End Sub

    Private Sub txtNameFrom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNameTo.KeyDown, ChkAccName.KeyDown, txtNameFrom.KeyDown
        Call GenaralDataProcedures.Checkkeyvalue(e)
    End Sub

    ''' <summary>
    ''' Enter moves focus to the next control in these date and combo boxes.
    ''' </summary>
    Private Sub dtpFrom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpTo.KeyDown, dtpFrom.KeyDown, CmbSlcd.KeyDown, cmbGltype.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            SendKeys.Send("{tab}")
        End If
    End Sub
End Class
