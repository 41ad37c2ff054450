Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.Math
Imports Belmevel.clsMain
Imports Microsoft.SqlServer.Server
Imports Microsoft.VisualBasic
Imports Belmevel.DeclarationAndConnect
''' <summary>
''' Edits the notebook column of one row in the table named by mSender with code mCode; both must be
''' set before the form loads.
''' </summary>
Public Class frmUserNoteBook
    Public mCode As String
    Public mSender As String
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim mNote As String
        ' Doubling single quotes lets the note sit inside the SQL string literal.
        mNote = Replace(rtbNote.Text, Trim("'"), "''")
        gStrSql = "update " & mSender & " set notebook = '" & mNote & "' where code = " & mCode
        ExecuteBCA("A", gStrSql, 0)
        Me.Close()
    End Sub
    Private Sub frmUserNoteBook_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim RsTemp As SqlDataReader
        RsTemp = gClsDA.GetRecords("Select notebook,name from " & mSender & " where code = " & mCode)
        Do While RsTemp.Read
            rtbNote.Text = RsTemp(0).ToString
            Me.Text = RsTemp(1).ToString & " - NoteBook"
        Loop
        RsTemp.Close()
        ' Puts the caret at the end of the loaded note.
        SendKeys.Send("{End}")
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        ' Exit also saves, so leaving by either button writes the note back.
        OK_Button_Click(Nothing, Nothing)
    End Sub
End Class
