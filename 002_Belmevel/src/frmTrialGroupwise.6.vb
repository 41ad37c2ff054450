' Writes a hierarchy of accounts and groups, read from a SQL table, into the Excel worksheet
' wSheet with one row per record and its debit and credit amounts. PrintNestedGroupLevel walks the
' hierarchy depth-first by calling itself for each group row. It shares form-level state: wSheet,
' the row counters lxlRow and lPrintRow, and gStrSql.
Imports System.Data.SqlClient

Partial Public Class frmTrialGroupwise
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when at least one row is written. lxlRow also advances for rows written by
    ''' the recursive calls, so the caller carries on below the whole subtree.
    ''' </summary>
    Private Function PrintNestedGroupLevel(ByVal mTable As String, ByVal mCode As Integer, ByVal mGroupcode As Integer) As Boolean

        ' A zero mCode drops the Code filter. Rows with a null or zero grouporder sort last
        ' through 99999999.
        gStrSql = "Select * From " & mTable & " Where " & IIf(mCode <> 0, "Code=" & mCode & " and ", "") & "GroupCode=" & mGroupcode & " Order By case when isnull(grouporder,0) = 0 then 99999999 else isnull(grouporder,0) end,LType,Name"

        Dim mGrpLevel As Long
        Dim mDR As SqlDataReader = gClsDA.GetRecords(gStrSql)
        If mDR.HasRows = True Then
            Do While mDR.Read
                With wSheet
                    If mDR("GrpLevel") > 1 Then
                        mGrpLevel = ((mDR("GrpLevel") - 1) * 6)
                        ' GrpLevel 3 gives (3-1)*6 = 12 dashes before the name. This overwrites
                        ' gStrSql, which held the query text.
                        gStrSql = Replace(Space((mDR("GrpLevel") - 1) * 6), " ", "-")
                        .cells(lxlRow, 1).Value = gStrSql + mDR("Name")
                    Else
                        .cells(lxlRow, 1).Value = mDR("Name")
                    End If

                    .range("D" & lxlRow & ":" & "E" & lxlRow).NumberFormat = "0.00"

                    .cells(lxlRow, 2).Value = mDR("debitabop")
                    .cells(lxlRow, 4).Value = mDR("DebitTrn")
                    .cells(lxlRow, 6).Value = mDR("debit")
                    .cells(lxlRow, 3).Value = mDR("CreditAbop")
                    .cells(lxlRow, 5).Value = mDR("credittrn")
                    .cells(lxlRow, 7).Value = mDR("credit")

                    PrintNestedGroupLevel = True

                    If mDR("lType") = "G" Then
                        .range("A" & lxlRow & ":" & "G" & lxlRow).Font.Bold = True
                        .range("A" & lxlRow & ":" & "G" & lxlRow).Font.Size = 10
                        .cells(lxlRow, 8).Value = "G"
                    End If
                End With
                lPrintRow = lPrintRow + 1
                lxlRow = lxlRow + 1
                If mDR("lType") = "G" Then
                    ' Code 0 prints every child of this group directly beneath its row.
                    Call PrintNestedGroupLevel(mTable, 0, mDR("Code"))
                End If
            Loop
        End If
        mDR.Close()

    End Function

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click

        Grid.Focus()
        PrintAll()

    End Sub

End Class
