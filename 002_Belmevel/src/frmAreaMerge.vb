' Merges one area into another: the user enters a source and a destination area code, and on merge
' the acm rows pointing at the source area are moved to the destination and the source area row is
' deleted. Pressing Enter in either code box does one of two things: if the box is blank, it opens
' frmAreaSearch and hides this form; otherwise Pick looks the code up. mpick tells Pick which pair
' of boxes to fill. mFlag records which box was last entered so that RESET can put focus back
' there.
Imports System.Data.SqlClient
Public Class frmAreaMerge

    Dim mFlag As String
    Dim mpick As String
    Dim mtype As Long
    ''' <summary>
    ''' Returns focus to the code box that last received Enter; it does nothing before either box
    ''' has been used.
    ''' </summary>
    Public Sub RESET()
        Select Case mFlag
            Case "SO"
                txtSourceCode.Focus()
            Case "DE"
                txtDestCode.Focus()

        End Select
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub txtSourceCode_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSourceCode.KeyDown
        mpick = "source"
        'KeyDown event of txtCode control
        If e.KeyCode = Keys.Enter Then
            mFlag = "SO"
            ' When the box reads "---" and an earlier lookup found a code, the key press is
            ' ignored.
            If Trim(txtSourceCode.Text) = "---" And mtype <> 0 Then Exit Sub
            If Trim(txtSourceCode.Text) = "" Then
                frmAreaSearch.InvokingObject = Me
                ShowForm(frmAreaSearch, Me.MdiParent)
                Me.Hide()
            Else
                Pick(Val(Trim(txtSourceCode.Text)))
            End If
        End If

    End Sub
    ''' <summary>
    ''' Returns True only when the area table has a row for LCode; otherwise it returns False, shows
    ''' a message and clears the active code box. Val turns non-numeric text such as "abc" into 0,
    ''' which is then looked up as code 0.
    ''' </summary>
    Function Pick(Optional ByVal LCode As Long = 0) As Boolean
        mtype = 0
        gStrSql = "Select code,name from area where code = " & LCode
        Dim sReader As SqlDataReader

        sReader = gClsDA.GetRecords(gStrSql)
        Do While sReader.Read
            If mpick = "source" Then
                txtSourceCode.Text = sReader.Item("code").ToString
                txtsource.Text = sReader.Item("name").ToString
            Else
                txtDestCode.Text = sReader.Item("code").ToString
                txtDest.Text = sReader.Item("name").ToString
            End If
            ' A non-zero mtype marks success, so a matching row whose code is 0 would still count
            ' as not found.
            mtype = sReader.Item("Code")
            Pick = True
        Loop
        sReader.Close()
        If mtype = 0 Then
            MsgBox("Invalid Type", MsgBoxStyle.Information)
            If mpick = "source" Then txtSourceCode.Clear() Else txtDestCode.Clear()
        Else
            ' Tab moves focus on after a successful lookup.
            SendKeys.Send("{tab}")
        End If
    End Function

    Private Sub txtDestCode_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDestCode.KeyDown
        mpick = "Dest"
        'KeyDown event of txtCode control
        If e.KeyCode = Keys.Enter Then
            mFlag = "DE"
            If Trim(txtDestCode.Text) = "---" And mtype <> 0 Then SendKeys.Send("{Tab}") : Exit Sub
            If Trim(txtDestCode.Text) = "" Then
                frmAreaSearch.InvokingObject = Me
                ShowForm(frmAreaSearch, Me.MdiParent)
                Me.Hide()
            Else
                Pick(Val(Trim(txtDestCode.Text)))
            End If
        End If

    End Sub

    Private Sub btnMerge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMerge.Click
        Dim SR As SqlDataReader
        Dim mCity As Integer
        Dim mState As Integer
        Dim mSource As Integer
        Dim mDest As Integer
        If txtDestCode.Text = txtSourceCode.Text Then
            MsgBox("Source & Destination Cannot be Same ")
            txtSourceCode.Focus()
            Exit Sub
        End If
        If Val(txtSourceCode.Text) = 0 Or Val(txtDestCode.Text) = 0 Then
            MsgBox("Invalid Type", MsgBoxStyle.Information)
            Exit Sub
        End If

        If MsgBox("Want to Merge", MsgBoxStyle.OkCancel + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Cancel Then Exit Sub
        If CheckDeletePassword() = False Then Exit Sub
        mSource = Val(txtSourceCode.Text)
        mDest = Val(txtDestCode.Text)
        ' If several rows match, the last one wins; if none match, mCity stays 0, and the same
        ' holds for mState below.
        gStrSql = "select city from area where code=" & mDest & ""
        SR = gClsDA.GetRecords(gStrSql)
        Do While SR.Read()
            mCity = SR.Item("city").ToString()
        Loop
        gStrSql = "select state from city where code=" & mCity & ""
        SR = gClsDA.GetRecords(gStrSql)
        Do While SR.Read()
            mState = SR.Item("state").ToString()
        Loop

        ' The order matters: rows are first moved into the destination area, then every row in
        ' that area gets the destination's city and state, and only then is the source area
        ' deleted.
        gStrSql = "update acm set area=" & mDest & " where acm.area=" & mSource & ""
        ExecuteBCA("B", gStrSql)
        gStrSql = "update acm set acm.city=" & mCity & ", acm.state=" & mState & " where acm.area=" & mDest & ""
        ExecuteBCA("", gStrSql)
        gStrSql = "delete from area where code=" & mSource & ""
        ExecuteBCA("C", gStrSql)
        MsgBox("Merger Successfully Completed")
        btnClose.PerformClick()
    End Sub
End Class
