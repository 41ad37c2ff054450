''' <summary>
''' Shows the balances under one account group as Particulars/Debit/Credit rows, lets the user drill
''' down into subgroups or ledgers, and prints the grid through a temporary report table. A caller
''' sets Code (which clears the total labels) and the other properties, then calls RetGroupDetails
''' or PickDetails. Each of these fills the grid, pads it with blank rows, lays out the columns and
''' adds up the totals. Pressing Enter on a subgroup row opens a new instance of this form one level
''' down. On any other row it opens the monthly ledger form. Printing copies the grid rows into
''' TempReportTable under a machine-and-form key, and the rows under that key are deleted again when
''' the form is disposed.
''' </summary>
Public Class frmGroupDisplay
  Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
    Me.Close()
  End Sub
  Private mCode As Long
  Public Property Code() As Long
    Get
      Return mCode
    End Get
    Set(ByVal value As Long)
      mCode = value
      ' The total labels must be cleared here because SetTotals adds onto their current values
      ' (Val("") gives 0). Setting Code therefore has to come before any label the caller fills by
      ' hand.
      lblDebit.Text = ""
      lblCredit.Text = ""
      lblGroupDebit.Text = ""
      lblGroupCredit.Text = ""
      lblItems.Text = ""
    End Set
  End Property

  Private mSlcd As String
  Public Property Slcd() As String
    Get
      Return mSlcd
    End Get
    Set(ByVal value As String)
      mSlcd = value
    End Set
  End Property
  Private mAssets As Boolean
  Public Property Assets() As Boolean
    Get
      Return mAssets
    End Get
    Set(ByVal value As Boolean)
      mAssets = value
    End Set
  End Property

  Private mDtFrom As Date
  Public Property DtFrom() As Date
    Get
      Return mDtFrom
    End Get
    Set(ByVal value As Date)
      mDtFrom = value
    End Set
  End Property

  Private mDtTo As Date
  Public Property DtTo() As Date
    Get
      Return mDtTo
    End Get
    Set(ByVal value As Date)
      mDtTo = value
    End Set
  End Property
  Private mPreGroupCode As Long
  ''' <summary>
  ''' Produces seven columns: name, debit, credit, code, parent code, type and slcd. Type 'A' marks
  ''' ledger rows from acmbal and 'G' marks subgroup rows from groupmstbsheet. A positive balance
  ''' goes to Debit and a negative one to Credit as its absolute value. Zero balances are left out.
  ''' </summary>
  Public Sub RetGroupDetails()

    gStrSql = "select name,case when netbal > 0 then cast(convert(decimal(15,2),netbal) as varchar(15)) else '' end as Dramt ,case when netbal < 0 then cast(convert(decimal(15,2),abs(netbal)) as varchar(15)) else '' end as cramt, " & _
              " code," & Code & " as mPrecode,'A' as type,slcd as mslcd  from acmbal where groupcode = " & Code & " and netbal<>0 " & _
              " union select name,case when balance > 0 then cast(convert(decimal(15,2),balance) as varchar(15)) else '' end as Dramt," & _
              " case when balance < 0 then cast(convert(decimal(15,2),abs(balance)) as varchar(15)) else '' end as Cramt, code," & Code & " as mPreCode,'G' as type,'' as mslcd "

    gStrSql = gStrSql + " from groupmstbsheet where under = " & Code & " and balance<>0 "

    Dim DtTable As DataTable
    DtTable = gClsDA.GetRecordsGrid(gStrSql).Tables(0)
    ' The count is taken before padding, so it shows only the real rows.
    lblItems.Text = DtTable.Rows.Count
    ' Fills the grid out to 35 rows. For example, 10 rows gives I = 10..34, which adds 25 blank
    ' rows. Blank rows have a null code, so Enter and FillData skip them.
    If DtTable.Rows.Count < 34 Then
      For I = DtTable.Rows.Count To 34
        DtTable.Rows.Add("", "", "")
      Next
    End If
    Me.Grid.DataSource = DtTable
    InitGrid()
    SetTotals()
  End Sub
  ''' <summary>
  ''' Lists subgroups with a balance if any exist, and otherwise lists the group's ledgers from acm.
  ''' The result has six columns: name, debit, credit, code, slcd and Rec.
  ''' </summary>
  Public Sub PickDetails()
    Dim RecCount As Long
    gStrSql = "Select count(code) from groupmst where balance <> 0 and under = " & Code
    RecCount = gClsDA.GetRecordsScalar(gStrSql)
    If RecCount > 0 Then
      gStrSql = "Select name, case when balance > 0 then convert(nvarchar,convert(decimal(15,2),balance)) else '' end, case when balance < 0 then convert(nvarchar,convert(decimal(15,2),abs(balance))) else '' end,code,'" & Replace(Slcd, "'", "''") & "',1 as Rec from groupmst where balance <> 0 and under = " & Code
    Else
      gStrSql = "Select count(code) from acm where TempAbop <> 0 and groupcode = " & Code
      RecCount = gClsDA.GetRecordsScalar(gStrSql)
      ' When TempDc is 'D' with a positive amount, the value goes to Debit. When TempDc is 'C', or
      ' 'D' with a negative amount, it goes to Credit.
      gStrSql = "Select name, case when TempDc = 'D' and Tempabop > 0 then convert(nvarchar,convert(decimal(15,2),abs(TempAbop))) else '' end, case when TempDc = 'C' or (TempDc = 'D' and Tempabop < 0) then convert(nvarchar,convert(decimal(15,2),abs(TempAbop))) else '' end,code,slcd,1 as Rec from acm" & _
                " where TempAbop <> 0 and groupcode = " & Code
    End If
    ' Pads the result with blank Rec=2 rows, and ordering by Rec keeps them after the real rows.
    ' For example, with RecCount 5 it takes top 27, giving 32 rows if acm holds at least 27 rows.
    ' With more than 32 real rows it takes top 0.
    gStrSql = gStrSql + " union all select top " & IIf(RecCount > 32, 0, 32 - RecCount) & " '','','',0,'',2 as Rec from acm order by Rec,name"
    Me.Grid.DataSource = gClsDA.GetRecordsGrid(gStrSql).Tables(0)
    InitGrid()
    lblItems.Text = RecCount
    SetTotals()
  End Sub
  ''' <summary>
  ''' Runs after each bind and again when the form is shown. Column indexes are fixed, so both query
  ''' layouts must keep name, debit, credit, code and slcd in positions 0 to 4.
  ''' </summary>
  Private Sub InitGrid()
    With Grid
      .Columns(0).HeaderText = "Particulars"
      .Columns(0).Width = 634
      .Columns(1).HeaderText = "Debit"
      .Columns(1).Width = 300
      .Columns(2).HeaderText = "Credit"
      .Columns(2).Width = 300
      ' Shrinks the code and slcd columns to their minimum width, so they are kept for lookups but
      ' barely seen.
      .Columns(3).Width = .Columns(3).MinimumWidth
      .Columns(4).Width = .Columns(4).MinimumWidth

      .Columns(0).DefaultCellStyle.Font = New Font(Grid.Font, FontStyle.Bold)
      .Columns(1).DefaultCellStyle.Font = New Font(Grid.Font, FontStyle.Bold)
      .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
      .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
      .Columns(2).DefaultCellStyle.Font = New Font(Grid.Font, FontStyle.Bold)
      .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
      .Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
      .Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
      .Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
      .Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
      ' Needs at least one row; the padding in both loaders makes sure there is one.
      .CurrentCell = Grid(0, 0)
    End With

    SetGridLayout(Grid, "O", 10)
  End Sub

  Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyDown
    Select Case e.KeyCode
      Case Keys.Enter
        e.SuppressKeyPress = True
        ' Blank padding rows have a null or zero code, so Enter does nothing on them.
        If IsDBNull(Grid(3, Grid.CurrentRow.Index).Value) OrElse Val(Grid(3, Grid.CurrentRow.Index).Value) = 0 Then Exit Sub
        Dim frmNewGrpDis As New frmGroupDisplay
        ' Only the RetGroupDetails layout has a type column holding "G". In the PickDetails
        ' layout, column 5 is Rec, so rows there always open the ledger form.
        If Convert.ToString(Grid(5, Grid.CurrentRow.Index).Value) = "G" Then
          With frmNewGrpDis
            .lblGroup.Text = Trim(Grid(0, Grid.CurrentRow.Index).Value).ToUpper
            .lblUnder.Text = lblGroup.Text
            .lblTillDate.Text = lblTillDate.Text
            ' Code is set before the group debit and credit labels because its setter clears them.
            .Code = Grid(3, Grid.CurrentRow.Index).Value
            .Slcd = Grid(6, Grid.CurrentRow.Index).Value
            .DtFrom = DtFrom
            .DtTo = DtTo
            .lblGroupDebit.Text = Format(Math.Abs(Val(Grid(1, Grid.CurrentRow.Index).Value)), "#0.00")
            .lblGroupCredit.Text = Format(Math.Abs(Val(Grid(2, Grid.CurrentRow.Index).Value)), "#0.00")
            .Assets = Assets
            .RetGroupDetails()
            .MdiParent = MainScreen
            .Show()
          End With
        Else
          With frmMonthyLedger
            .lblLedger.Text = Trim(Grid(0, Grid.CurrentRow.Index).Value).ToUpper
            .lblUnder.Text = lblGroup.Text
            .lblTillDate.Text = lblTillDate.Text
            .Code = Grid(3, Grid.CurrentRow.Index).Value
            ' Seven columns means the RetGroupDetails layout, where slcd is at index 6. Six
            ' columns means PickDetails, where slcd is at index 4.
            .Slcd = Grid(CInt(IIf(Grid.ColumnCount > 6, 6, 4)), Grid.CurrentRow.Index).Value
            .DtFrom = DtFrom
            .DtTo = DtTo
            .lblGroupDebit.Text = Format(Math.Abs(Val(Grid(1, Grid.CurrentRow.Index).Value)), "#0.00")
            .lblGroupCredit.Text = Format(Math.Abs(Val(Grid(2, Grid.CurrentRow.Index).Value)), "#0.00")
            .Assets = Assets
            .PickDetails()
            .MdiParent = MainScreen
            .Show()
          End With
        End If
      Case Keys.F7
        btnPrint.PerformClick()

    End Select

  End Sub
  ''' <summary>
  ''' Blank padding cells have Val 0, so they don't change the sums. For example, debits 100.00 and
  ''' 50.50 add to 150.5, which is formatted as "150.50".
  ''' </summary>
  Private Sub SetTotals()
    For I = 0 To Grid.RowCount - 1
      lblDebit.Text = Val(lblDebit.Text) + Val(Grid(1, I).Value)
      lblCredit.Text = Val(lblCredit.Text) + Val(Grid(2, I).Value)
    Next I
    lblDebit.Text = Format(Val(lblDebit.Text), "#0.00")
    lblCredit.Text = Format(Val(lblCredit.Text), "#0.00")
  End Sub

  Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
    gRpt.FileName = My.Application.Info.DirectoryPath & "\ReportsStnd\GroupDisplay.rpt"
    ShowHideMessage(True, "R", "")
    btnPrint.Enabled = False
    If Not FillData() Then
      btnPrint.Enabled = True
      ShowHideMessage(False, "D", "")
      Exit Sub
    End If
    ' The selection formula uses the same machine-and-form key that FillData wrote, so the report
    ' reads only this form's rows.
    GenDsn()
    gRpt.RecordSelectionFormula = "{TempReportTable.SysMark} = '" & gMachineName & sysip & "' and {TempReportTable.RepMark} = " & "'" & Name & "'"
    CType(gRpt.ReportDefinition.ReportObjects("CompName"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = gCompName
    CType(gRpt.ReportDefinition.ReportObjects("CompAddress"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = gCompAddress
    CType(gRpt.ReportDefinition.ReportObjects("TelNo"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = gCompTel
    CType(gRpt.ReportDefinition.ReportObjects("Caption"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = lblGroup.Text
    CType(gRpt.ReportDefinition.ReportObjects("AsOn"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = "AS ON " & lblTillDate.Text

    btnPrint.Enabled = True
    With frmViewReport
      .crvView.ReportSource = gRpt
      ShowForm(frmViewReport, MdiParent)
    End With
    ShowHideMessage(False, "D", "")
  End Sub

  Private Function FillData() As Boolean
    Dim I As Integer
    ' Old rows for this key are deleted first so that printing twice doesn't duplicate lines.
    gStrSql = "delete from TempReportTable where SysMark = '" & gMachineName & sysip & "' and RepMark = '" & Name & "'"
    ExecuteBCA("B", gStrSql, 0)
    With Grid
      For I = 0 To .RowCount - 1
        ' Skips padding rows, whose code is null or zero.
        If Val(IIf(IsDBNull(.Item(3, I).Value), 0, .Item(3, I).Value)) = 0 Then Continue For
        ' intField1 stores the grid row index, which keeps the report in the same order as the
        ' grid.
        gStrSql = "insert into TempReportTable(SysMark,RepMark,intField1,strField1,decField1,decField2) " & _
                          " values('" & gMachineName & sysip & "','" & Name & "'," & I & ",'" & Replace(Trim(.Item(0, I).Value), "'", "''") & "'," & _
                           Val(.Item(1, I).Value) & "," & Val(.Item(2, I).Value) & ")"
        ExecuteBCA("A", gStrSql, 0)
      Next
    End With
    Return True
  End Function

  Private Sub frmGroupDisplay_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
    ' The callers fill the grid before showing the form; Mono makes the bound columns again when
    ' it shows, so their layout is set again here.
    InitGrid()
  End Sub
  Private Sub frmGroupDisplay_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
    ' Removes this form's temporary report rows when the window goes away.
    gStrSql = "delete from TempReportTable where SysMark = '" & gMachineName & sysip & "' and RepMark = '" & Name & "'"
    ExecuteBCA("A", gStrSql, 0)
  End Sub
End Class
