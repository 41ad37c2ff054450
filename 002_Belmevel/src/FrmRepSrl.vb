' Lists accounts whose srlupto date falls on the first day of a chosen month and shows them in a
' report viewer. btnView_Click stages the rows in tempreporttable, keyed by machine name plus
' sysip and by the form name. It then adds contact mobiles and names and calls PrintReport.
' PrintReport filters the report on the same key and labels it using the dt field.
Imports VB = Microsoft.VisualBasic
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Public Class frmRepSrl
    Dim dt As String
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnView_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnView.Click
        ' Clearing this machine's earlier rows for this form first keeps repeated views from
        ' duplicating data.
        gStrSql = "delete from tempreporttable where SysMark = '" & gMachineName & sysip & "' and RepMark = '" & Me.Name & "'"
        ExecuteBCA("B", gStrSql)
        gStrSql = "insert into tempreporttable (sysmark,repmark,strfield1,strfield2,dtfield1,decfield1,strfield3,strfield4,strfield5,strfield6,strfield7,intfield1)" _
                  & " select '" & gMachineName & sysip & "','" & Me.Name & "',acm.name,Area.Name,acm.regdate,acm.closingbal,acm.address,acm.address1,acm.address2,acm.telephone,acm.telephone1,acm.code" _
                  & " from acm left join Area on (Acm.Area=Area.Code)" _
                  & " where acm.srlupto='" & Format(dtp1.Value, "yyyy/MM/01") & "' and acm.status<> '*' and acm.status<>'NULL' and slcd='cl'"
        ExecuteBCA("", gStrSql)
        ' Contact serial 1 supplies strfield8 and strfield9, and serial 2 supplies strfield10
        ' below; accounts lacking that contact keep those fields empty.
        gStrSql = "update tempreporttable set strfield8= mobile,strfield9= a.name" _
                  & " from acmcontact a where tempreporttable.sysmark='" & gMachineName & sysip & "'and tempreporttable.repmark='" & Me.Name & "'" _
                  & " and a.acno=tempreporttable.intfield1 and a.srlno=1"
        ExecuteBCA("", gStrSql)
        gStrSql = "update tempreporttable set strfield10= mobile from acmcontact where sysmark='" & gMachineName & sysip & "'and repmark='" & Me.Name & "' and acno=intfield1 and srlno=2"
        ExecuteBCA("C", gStrSql)
        gRPT.FileName = My.Application.Info.DirectoryPath & "\Reports\srlupto.rpt"
        ' PrintReport reads dt for the fromto text, so it must be set before the call.
        dt = "AS ON : " & Format(dtp1.Value, "MMM/yyyy")
        PrintReport()
    End Sub
    Private Sub PrintReport()
        GenDsn()
        ' Uses the same key as the staging queries so other machines' rows stay out.
        gRPT.RecordSelectionFormula = "{TempReportTable.SysMark} = '" & gMachineName & sysip & "' and {TempReportTable.RepMark} = '" & Me.Name & "'"
        CType(gRPT.ReportDefinition.ReportObjects.Item("CompName"), TextObject).Text = gCompName
        CType(gRPT.ReportDefinition.ReportObjects.Item("fromto"), TextObject).Text = dt
        CType(gRPT.ReportDefinition.ReportObjects.Item("CompAddress"), TextObject).Text = gCompAddress
        CType(gRPT.ReportDefinition.ReportObjects.Item("Caption"), TextObject).Text = Me.Text.ToUpper
        btnView.Enabled = True
        With frmViewReport
            .crvView.ReportSource = gRPT
            ShowForm(frmViewReport, MdiParent)
        End With
        ShowHideMessage(False, "D", "")
    End Sub

    Private Sub dtp1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles btnView.KeyDown _
        , dtp1.KeyDown, btnClose.KeyDown
        ' Enter and Down move focus forward and Up moves it back; only Up and Down suppress the
        ' key press.
        Select Case e.KeyCode
            Case Keys.Enter
                SendKeys.Send("{TAB}")
            Case Keys.Up
                SendKeys.Send("+{TAB}")
                e.SuppressKeyPress = True
            Case Keys.Down
                SendKeys.Send("{TAB}")
                e.SuppressKeyPress = True
        End Select
    End Sub

    Private Sub frmRepSrl_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Activated
        dtp1.Focus()
    End Sub
End Class
