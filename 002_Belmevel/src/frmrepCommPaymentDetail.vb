Imports CrystalDecisions.CrystalReports.Engine
Imports Microsoft.VisualBasic
Public Class frmrepCommPaymentDetail
    ''' <summary>
    ''' Codes taken from the two combo boxes by btnView_Click. A value of 0 means the "ALL" entry
    ''' was chosen, so that filter is left out of the query.
    ''' </summary>
    Dim dcode, scode As String
    Dim dt As String
    ''' <summary>
    ''' When True, Print prepares the report but does not open the viewer form. Mail sets this
    ''' around its call to btnPrint.
    ''' </summary>
    Dim SendMail As Boolean = False

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        If GridDetails.Focused = True Then
            Grid.Focus()
        Else
            Me.Close()
        End If

    End Sub
    ''' <summary>
    ''' Each combo item holds the display name, then 250 spaces, then the numeric code. Later,
    ''' Mid(item, 251) followed by Val recovers the code. For example, "ALL" plus 250 spaces plus
    ''' "0" gives "   0" from position 251, and Val turns that into 0.
    ''' </summary>
    Private Sub pickdetails()
        Dim LReader As SqlClient.SqlDataReader
        Dim j As Integer = 1
        ' Index 0 is the "ALL" choice with code 0. Form Load selects this item, so by default
        ' neither filter is applied.
        cmbdealer.Items.Insert(0, "ALL" & Space(250) & "0")
        gStrSql = "select name,code from dealer"
        LReader = gClsDA.GetRecords(gStrSql)

        While LReader.Read = True
            cmbdealer.Items.Insert(j, LReader.Item("name").ToString & Space(250) & LReader.Item("code").ToString)
            j = j + 1
        End While
        LReader.Close()

        ' The counter restarts so the salesman items follow their own "ALL" entry at index 0.
        j = 1
        cmbsalesman.Items.Insert(0, "ALL" & Space(250) & "0")
        gStrSql = "select name,code from sman"
        LReader = gClsDA.GetRecords(gStrSql)

        While LReader.Read = True
            cmbsalesman.Items.Insert(j, LReader.Item("name").ToString & Space(250) & LReader.Item("code").ToString)
            j = j + 1
        End While
        LReader.Close()

    End Sub

    Private Sub frmrepCommPaymentDetail_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        dtpfrom.Focus()

    End Sub

    Private Sub frmrepCommPaymentDetail_Load(sender As Object, e As EventArgs) Handles Me.Load

        btnPrint.Enabled = False
        pickdetails()

        cmbdealer.SelectedIndex = 0
        cmbsalesman.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Up and Down move focus backward and forward between fields. The key press is suppressed so
    ''' the date picker does not also change its value. F7 prints from here.
    ''' </summary>
    Private Sub dtpto_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpto.KeyDown, dtpfrom.KeyDown
        Select Case e.KeyCode
            Case Keys.Up
                SendKeys.Send("+{tab}")
                e.SuppressKeyPress = True
            Case Keys.Down
                SendKeys.Send("{tab}")
                e.SuppressKeyPress = True
            Case Keys.Enter
                SendKeys.Send("{tab}")
            Case Keys.F7
                btnPrint.PerformClick()
        End Select
    End Sub

    Private Sub btnView_Click(sender As Object, e As EventArgs) Handles btnView.Click

        ' Clearing and then setting 35 rows leaves both grids blank. Other handlers treat an empty
        ' first cell as the end of the data.
        Grid.RowCount = 0
        Grid.RowCount = 35

        GridDetails.RowCount = 0
        GridDetails.RowCount = 35

        btnPrint.Enabled = True
        ' Val skips the padding spaces before the code. A name of up to 250 characters therefore
        ' never reaches position 251.
        dcode = Mid(cmbdealer.SelectedItem.ToString, 251)
        dcode = Val(dcode)
        scode = Mid((cmbsalesman.SelectedItem.ToString), 251)
        scode = Val(scode)

        ' This reads payment vouchers (vtype 'PT') whose date falls inside the picker range. The
        ' join to sman supplies the email address for salesman rows.
        gStrSql = "select email,vdt,vno,narr1,slcd,billamt,acno from sale1 " &
                  "left join sman on sale1.acno = sman.code " &
                  " where vtype='PT' and Sale1.Vdt between '" & Format(dtpfrom.Value, "yyyy/MM/dd") & "' and " & _
                  " '" & Format(dtpto.Value, "yyyy/MM/dd") & "' "

        ' When both filters are non-zero, both conditions are added. That requires acno to match
        ' both codes, and slcd to be both 'DL' and 'SM'.
        If dcode <> 0 Then gStrSql = gStrSql & "and acno=" & dcode & " and slcd='DL' "
        If scode <> 0 Then gStrSql = gStrSql & "and acno=" & scode & " and slcd='SM' "
        gStrSql = gStrSql & "order by vdt,vno "

        Dim LReader As SqlClient.SqlDataReader
        LReader = gClsDA.GetRecords(gStrSql)

        Dim i As Integer
        Dim LReader1 As SqlClient.SqlDataReader

        While LReader.Read

            ' Once the write index reaches the last row, one more row is added, so a blank row
            ' always stays at the bottom. With 35 rows, writing index 34 grows the grid to 36.
            If i = Grid.RowCount - 1 Then
                Grid.RowCount = Grid.RowCount + 1
            End If
            Grid.Item(0, i).Value = Format(LReader.Item("vdt"), "dd-MMM-yyyy")
            Grid.Item(1, i).Value = LReader.Item("vno")
            Grid.Item(2, i).Value = LReader.Item("narr1").ToString
            Grid.Item(3, i).Value = Format(LReader.Item("billamt"), "#0")
            Grid.Item(4, i).Value = LReader.Item("acno").ToString
            Grid.Item(5, i).Value = LReader.Item("slcd").ToString
            ' Column 6 is always set to 0 here. PickmstDetails only copies it to lblTds when it is
            ' non-zero, and btnPrint sends it as decfield5.
            Grid.Item(6, i).Value = 0
            ' For dealer payments the address comes from a separate lookup on the dealer table.
            ' For all other rows it comes from the sman join in the main query.
            If LReader.Item("slcd").ToString = "DL" Then
                gStrSql = "select email from dealer where code = " & LReader.Item("acno").ToString
                LReader1 = gClsDA.GetRecords(gStrSql)
                LReader1.Read()
                Grid.Item(7, i).Value = LReader1.Item("Email").ToString
                LReader1.Close()
            Else
                Grid.Item(7, i).Value = LReader.Item("Email").ToString
            End If
            i = i + 1
        End While
        LReader.Close()

        ' Selects the first row. If the query returned nothing, that cell is empty and no details
        ' are loaded. Otherwise the details for the first payment are shown right away.
        Grid.CurrentCell = Grid.Item(0, 0)
        If Grid.CurrentRow.Cells(0).Value = "" Then Exit Sub
        PickmstDetails(Val(Grid.Item(4, Grid.CurrentRow.Index).Value), Trim(Grid.Item(5, Grid.CurrentRow.Index).Value))
    End Sub
    ''' <summary>
    ''' Fills GridDetails with the sale bills settled by the payment in the selected Grid row. The
    ''' voucher number comes from cell 1 and the formatted date from cell 0. LCode and LSlcd decide
    ''' whether the bills are matched on the salesman or on the dealer.
    ''' </summary>
    Private Sub PickmstDetails(ByVal LCode As Long, ByVal LSlcd As String)
        Dim LReader As SqlClient.SqlDataReader
        Dim i As Integer = 0
        Dim TempVar As Double
        Dim k As Integer = 0

        With Me.GridDetails

            .RowCount = 0
            .RowCount = 35

            ' When PerRemarks equals '#S0SB#', the amount becomes (Amt + Taxamt) * 100 and the
            ' received amount is also scaled by 100. All other rows use the stored values
            ' unchanged.
            gStrSql = "Select vdt,vtype,vno,(case when sale1.PerRemarks='#S0SB#' then (Sale1.Amt + Sale1.Taxamt) * 100 else Sale1.Amt end)" &
            " as Amt,(Sale1.Amtrecd * case when sale1.PerRemarks='#S0SB#' then 100 else 1 end ) as Amtrecd,smancommper,dealercommper,acm.name as pname from Sale1" &
            " left join acm on (sale1.acno=acm.code and sale1.slcd=acm.slcd)" &
            " Where ptVtype='PT' and PTVno=" & Me.Grid.CurrentRow.Cells(1).Value & " and ptvdt='" & Me.Grid.CurrentRow.Cells(0).Value & "' "

            ' Only bills with a non-zero commission percentage for the chosen party type are
            ' listed.
            If LSlcd = "SM" Then
                gStrSql = gStrSql & "and sale1.SMan = " & LCode & " and SManCommPer <> 0 "
            Else
                gStrSql = gStrSql & "and sale1.Dealer = " & LCode & " and DealerCommPer <> 0 "
            End If
            gStrSql = gStrSql & " order by Vdt,Vtype,Vno"
            LReader = gClsDA.GetRecords(gStrSql)

            While LReader.Read
                If i = .RowCount - 1 Then
                    .RowCount = .RowCount + 1
                End If
                .Item(0, i).Value = Format(LReader.Item("Vdt"), "dd-MMM-yyyy")
                .Item(1, i).Value = LReader.Item("pname").ToString
                .Item(2, i).Value = LReader.Item("Vtype").ToString & "/" & LReader.Item("Vno").ToString
                .Item(3, i).Value = Format(LReader.Item("Amt"), "#")
                ' Column 4 shows one of three values. A fully paid bill shows Amt, a partly paid
                ' bill shows AmtRecd, and a bill with nothing received shows "- ".
                If LReader.Item("AmtRecd") >= LReader.Item("Amt") Then
                    .Item(4, i).Value = Format(LReader.Item("Amt"), "#")
                Else
                    If LReader.Item("AmtRecd") > 0 Then
                        .Item(4, i).Value = Format(LReader.Item("AmtRecd"), "#")
                    Else
                        .Item(4, i).Value = "- "
                    End If
                End If
                ' Format "0.##" drops trailing zeros, so a rate of 2.50 is shown as 2.5.
                .Item(5, i).Value = Format(IIf(LSlcd = "SM", LReader.Item("SManCommPer"), LReader.Item("DealerCommPer")), "0.##")
                ' Commission is worked out only for fully received bills, as the received amount
                ' times the rate divided by 100. For example, a bill of 10000 at 2.5 gives 250.
                ' The "#" format shows a result of zero as an empty string.
                If LReader.Item("AmtRecd") >= LReader.Item("Amt") Then
                    TempVar = Val(.Item(4, i).Value) * CDbl(IIf(LSlcd = "SM", LReader.Item("SManCommPer"), LReader.Item("DealerCommPer"))) / 100
                    .Item(6, i).Value = Format(TempVar, "#")
                Else
                    .Item(6, i).Value = "- "
                End If
                ' Columns 7 to 9 keep the raw voucher type, date and number next to the formatted
                ' display values.
                .Item(7, i).Value = LReader.Item("Vtype").ToString
                .Item(8, i).Value = LReader.Item("Vdt")
                .Item(9, i).Value = LReader.Item("VNo")

                i = i + 1
            End While

            LReader.Close()

        End With

        ' When the stored value is 0, lblTds keeps whatever text it had before.
        If Grid.CurrentRow.Cells(6).Value = 0 Then

        Else
            lblTds.Text = Grid.CurrentRow.Cells(6).Value
        End If

        GridDetails.CurrentCell = GridDetails.Item(6, 0)
        Grid.Focus()

        LCode = 0
        LSlcd = ""


    End Sub

    ''' <summary>
    ''' Clicking a filled row reloads its details and allows printing. Clicking the blank trailing
    ''' row disables Print.
    ''' </summary>
    Private Sub Grid_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellClick
        If Grid.CurrentRow.Cells(0).Value = "" Then
            btnPrint.Enabled = False
        Else
            PickmstDetails(Val(Grid.Item(4, Grid.CurrentRow.Index).Value), Trim(Grid.Item(5, Grid.CurrentRow.Index).Value))
            btnPrint.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Handled on KeyUp, so the current row has already moved when the details are reloaded.
    ''' </summary>
    Private Sub Grid_Keyup(sender As Object, e As KeyEventArgs) Handles Grid.KeyUp

        Select Case e.KeyCode

            Case Keys.Down
                If Grid.CurrentRow.Cells(0).Value <> "" Then
                    PickmstDetails(Val(Grid.Item(4, Grid.CurrentRow.Index).Value), Trim(Grid.Item(5, Grid.CurrentRow.Index).Value))
                    btnPrint.Enabled = True
                Else
                    btnPrint.Enabled = False
                End If
            Case Keys.Up
                If Grid.CurrentRow.Cells(0).Value <> "" Then
                    PickmstDetails(Val(Grid.Item(4, Grid.CurrentRow.Index).Value), Trim(Grid.Item(5, Grid.CurrentRow.Index).Value))
                    btnPrint.Enabled = True
                Else
                    btnPrint.Enabled = False
                End If


            ' Grid_KeyDown suppresses Enter, so focus moves into GridDetails without the grid
            ' moving to the next row. Exit then returns focus here.
            Case Keys.Enter
                GridDetails.Enabled = True
                GridDetails.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Copies the visible GridDetails rows into tempreporttable, which is the data source for the
    ''' report, then prints.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click

        If Grid.CurrentRow.Cells(2).Value = "" Then Exit Sub

        Dim Vtype As String
        Dim Vdt As Date
        Dim lPartyName As String
        Dim lTrnNo, Amt, Recd, PercentComm, lCommAmt As String
        Dim i As Integer = 0

        ' Temp rows are keyed by the machine name plus sysip and by this form's name. Rows left
        ' from an earlier print of this form on the same machine are removed first, and other
        ' reports' rows are left alone.
        gStrSql = "delete from tempreporttable" & _
                  " where SysMark = '" & gMachineName & sysip & "'" & _
                  " and RepMark = '" & Me.Name & "'"
        ExecuteBCA("B", gStrSql, 0)

        ' Copying stops at the first row whose transaction cell is blank, which is the padding
        ' left by PickmstDetails.
        While i < GridDetails.RowCount

            If GridDetails.Item(2, i).Value = "" Then
                Exit While
            End If
            Vdt = GridDetails.Item(0, i).Value
            lPartyName = GridDetails.Item(1, i).Value
            lTrnNo = GridDetails.Item(2, i).Value
            Amt = GridDetails.Item(3, i).Value
            Recd = GridDetails.Item(4, i).Value
            PercentComm = GridDetails.Item(5, i).Value
            lCommAmt = GridDetails.Item(6, i).Value
            ' Val turns the "- " placeholders into 0 in the numeric fields. Single quotes in text
            ' fields are doubled for the SQL literal.
            gStrSql = "insert into tempreporttable" & _
                  " (sysmark,repmark,dtfield1,strfield1,strfield2,decfield1,decfield2,decfield3,decfield4)" & _
                  "values ('" & gMachineName & sysip & "','" & Me.Name & "', '" & Vdt & "','" & Replace(lPartyName, "'", "''") & "','" & Replace(lTrnNo, "'", "''") & "'," & Val(Amt) & "," & Val(Recd) & "," & Val(PercentComm) & "," & Val(lCommAmt) & ")"
            ExecuteBCA("", gStrSql, 0)
            i = i + 1
        End While
        Dim lTds As String = Grid.Item(6, Grid.CurrentRow.Index).Value
        ' The deduction value goes only onto the temp rows whose transaction number matches the
        ' first detail row.
        gStrSql = "update tempreporttable set decfield5=" & lTds & " where sysmark='" & gMachineName & sysip & "' and repmark='" & Me.Name & "' and strfield2='" & Replace(GridDetails.Item(2, 0).Value, "'", "''") & "'"

        ExecuteBCA("C", gStrSql, 0)
        gRPT.FileName = (My.Application.Info.DirectoryPath & "\Reports\CommisionPaymentDetail.rpt")
        ' This text becomes the report's "fromto" header. It contains the narration, the payment
        ' voucher number and the payment date from the selected row.
        dt = Me.Grid.CurrentRow.Cells(2).Value & " - PT/" & Me.Grid.CurrentRow.Cells(1).Value & "  DATE : " & Me.Grid.CurrentRow.Cells(0).Value
        ShowHideMessage(True, "R", "")
        Print()

    End Sub
    Private Sub Print()
        GenDsn()

        ' Restricts the report to the temp rows written by btnPrint_Click, using the same machine
        ' and form marks.
        gRPT.RecordSelectionFormula = "{TempReportTable.SysMark} = '" & gMachineName & sysip & "' and {TempReportTable.RepMark} = '" & Me.Name & "'"
        CType(gRPT.ReportDefinition.ReportObjects.Item("CompName"), TextObject).Text = gCompName
        CType(gRPT.ReportDefinition.ReportObjects.Item("fromto"), TextObject).Text = dt
        CType(gRPT.ReportDefinition.ReportObjects.Item("CompAddress"), TextObject).Text = gCompAddress
        CType(gRPT.ReportDefinition.ReportObjects.Item("Caption"), TextObject).Text = Me.Text.ToUpper

        btnView.Enabled = True
        With frmViewReport
            .crvView.ReportSource = gRPT
            ' While mailing, the report is only prepared here. frmEmail is then opened by Mail
            ' instead of the viewer.
            If SendMail = False Then ShowForm(frmViewReport, Me.MdiParent)
        End With
        ShowHideMessage(False, "D", "")
    End Sub

    Private Sub cmbsalesman_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbsalesman.KeyDown, cmbdealer.KeyDown
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{tab}")
        If e.KeyCode = Keys.F7 Then btnPrint.PerformClick()
    End Sub
    ''' <summary>
    ''' Enter is suppressed so Grid_KeyUp can move focus into the details without the selection
    ''' going down a row.
    ''' </summary>
    Private Sub Grid_KeyDown(sender As Object, e As KeyEventArgs) Handles Grid.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
        End If
        If e.KeyCode = Keys.F7 Then btnPrint.PerformClick()
    End Sub
    Private Sub GridDetails_KeyDown(sender As Object, e As KeyEventArgs) Handles GridDetails.KeyDown
        If e.KeyCode = Keys.F7 Then btnPrint.PerformClick()
    End Sub
    ''' <summary>
    ''' Nothing happens when the selected row has no email address.
    ''' </summary>
    Private Sub btnMail_Click(sender As Object, e As EventArgs) Handles btnMail.Click
        If Grid.CurrentRow.Cells("GrEmail").Value <> "" Then
            If MsgBox("Want to Mail", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                Me.Mail()
            End If
        End If
        Grid.Focus()
    End Sub
    ''' <summary>
    ''' The report is built first, with SendMail True so the viewer stays closed. Then frmEmail
    ''' receives the report path, the recipient address and a caption made from the voucher number
    ''' and narration.
    ''' </summary>
    Private Sub Mail()
        SendMail = True
        Me.btnPrint.PerformClick()


        Dim LPath As String = My.Application.Info.DirectoryPath & "\Reports\CommisionPaymentDetail.rpt"

        frmEmail.pDonotCovToPDF = False
        frmEmail.pCustMailAddress = Grid.CurrentRow.Cells("GrEmail").Value

        frmEmail.LPath = LPath
        frmEmail.LCaption = "PT" & Me.Grid.CurrentRow.Cells(1).Value & "_" & Me.Grid.CurrentRow.Cells(2).Value
        frmEmail.InvokingObject = Me

        frmEmail.ShowDialog()
        ' Reset after the modal dialog closes, so a later Print click opens the viewer again.
        SendMail = False
    End Sub

End Class
