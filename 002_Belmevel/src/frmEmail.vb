' Lets the user pick mail recipients from a grid and send them one file, usually a PDF exported
' from the shared report gRPT. The grid is filled from the MailID table, with any addresses passed
' by the calling form listed first. A row is selected when column 3 holds "Y"; Grid_Click toggles
' that value together with the tick in column 2. The caller sets InvokingObject, LPath, LCaption,
' the address fields and the flags before showing the form. Load then uses the calling form's Name
' to choose the subject and attachment path, and Send mails every selected row through Outlook or
' the direct sender, depending on the control table's EmailOutlook flag.
Imports System.IO
Imports System.IO.StringReader
Imports System.IO.StringWriter
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Public Class frmEmail


    ''' <summary>
    ''' Form-level reader used by PickDetails and btnSave_Click; btnSend_Click declares its own
    ''' local reader that hides this one.
    ''' </summary>
    Private LReader As SqlClient.SqlDataReader
    '---Form Level Variables---
    Private mFrm As Form

    Private mAcno As Long
    Private mSlcd As String
    ''' <summary>
    ''' Sender address, passed only to SendEmailMessage; the Outlook route does not receive it.
    ''' </summary>
    Private LSendFrom As String = "mailer@vendor.example"
    Private LSendSubject As String
    Private LSendMessage As String = "Please find attachment..."
    Private LFileName As String = ""
    Private LPrintedInv As String = ""
    Private LPrintedFormat As Boolean
    Private LPartyName As String = ""
    Private LInvFormat As String = ""
    Private LAcno As Long = 0
    Private LSlcd As String = ""
    ''' <summary>
    ''' Reused for every recipient in btnSend_Click; when a file name is set it is cleared and
    ''' refilled per row, so it holds that single file.
    ''' </summary>
    Private LAttachments As New ArrayList
    ''' <summary>
    ''' Holds "Browse" once the user has picked a file, which makes btnSend_Click send that file as
    ''' it is instead of exporting a PDF.
    ''' </summary>
    Private btn As String
    ''' <summary>
    ''' Becomes True only through the InvokingObject setter.
    ''' </summary>
    Private mInvoked As Boolean
    Public LPath As String
    Public pLeaveMsg As String
    Public LCaption As String
    Public pEmailAddress As String
    Public pCustMailAddress As String
    ''' <summary>
    ''' When True, Send does no PDF export, and Load may attach LPath directly.
    ''' </summary>
    Public pDonotCovToPDF As Boolean
    ''' <summary>
    ''' When True, the Activated handler clicks Send at once; the value is also passed on to the
    ''' Outlook sender.
    ''' </summary>
    Public pAutoClickBtnSend As Boolean
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        clear()
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub frmEmail_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Activated runs whenever the form gains focus; with auto-send, Send mails everything and
        ' then closes the form through Cancel.
        If pAutoClickBtnSend = True Then
            btnSend.PerformClick()
        Else
            btnSend.Focus()
        End If
    End Sub
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' Acts only when the current row holds an address. The stored row is matched on the exact
        ' trimmed text, with single quotes doubled, and the grid is then reloaded, which drops any
        ' ticks set by the user.
        If Trim(Grid(1, Grid.CurrentRow.Index).Value) <> "" Then
            If MsgBox("Want To Delete..", MsgBoxStyle.OkCancel Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.Cancel Then Exit Sub
            gStrSql = "Delete from MailID where EmailID='" & Replace(Trim(Grid(1, Grid.CurrentRow.Index).Value), "'", "''") & "'"
            ExecuteBCA("A", gStrSql, 0)
            txtEMail.Text = ""
            PickDetails()
            txtEMail.Text = Grid(1, Grid.CurrentRow.Index).Value

        End If
    End Sub
    ''' <summary>
    ''' Makes each column of the row current in turn, so the grid's current cell moves and finally
    ''' rests on the address column of that row; row 1 also gets a white background.
    ''' </summary>
    Private Sub ChangeColColor(ByRef LGrid As DataGridView, ByVal LRow As Integer, ByVal LColor As Color)


        Dim LCol As Integer
        For LCol = 0 To LGrid.ColumnCount - 1
            LGrid.CurrentCell = LGrid(LCol, LRow)
            LGrid.CurrentCell.Style.ForeColor = LColor
            LGrid.CurrentCell.Style.SelectionForeColor = LColor
            If LRow = 1 Then LGrid.CurrentCell.Style.BackColor = Color.White
        Next
        LGrid.CurrentCell = LGrid(1, LRow)
    End Sub
    Private Sub PickDetails()

        ' Setting the count to zero first discards every old value, including selections, before
        ' 40 blank rows are created.
        Grid.RowCount = 0
        Grid.RowCount = 40
        gStrSql = "Select * from MailID order by EmailID"
        LReader = gClsDA.GetRecords(gStrSql)

        Dim LRow As Integer
        ' Addresses passed by the caller take the first rows, already selected and shown in red;
        ' the invoice address is used only for the two sale forms. For example, with both
        ' addresses set and a sale form calling, rows 0 and 1 are taken and table addresses start
        ' at row 2.
        If mInvoked = True Then

            If pEmailAddress <> "" And (mFrm.Name = "frmSale" Or mFrm.Name = "frmSaleBillPrinting") Then
                Grid(0, LRow).Value = LRow + 1
                Grid(1, LRow).Value = pEmailAddress
                Grid(2, LRow).Value = True
                Grid(3, LRow).Value = "Y"
                ChangeColColor(Grid, LRow, Color.Red)
                LRow = LRow + 1
            End If
            If pCustMailAddress <> "" Then

                Grid(0, LRow).Value = LRow + 1
                Grid(1, LRow).Value = pCustMailAddress
                Grid(2, LRow).Value = True
                Grid(3, LRow).Value = "Y"
                ChangeColColor(Grid, LRow, Color.Red)
                LRow = LRow + 1
            End If
        End If

        Do While LReader.Read()
            ' Grows the grid by one row whenever the second-to-last row is reached, so a blank row
            ' always follows the data; the scans in btnSave_Click and btnAdd_Click depend on
            ' finding that blank row.
            If LRow = (Grid.RowCount - 1) Then Grid.RowCount = Grid.RowCount + 1
            Grid(0, LRow).Value = LRow + 1

            ' Stored addresses start unselected; column 3 stays empty until the row is clicked.
            Grid(1, LRow).Value = LReader("EmailID").ToString
            LRow = LRow + 1
        Loop
        LReader.Close()
        txtEMail.Focus()

    End Sub

    ''' <summary>
    ''' The address parameters and caption are wiped when the form closes. Callers must set them
    ''' again before each showing, since Load and PickDetails read them.
    ''' </summary>
    Private Sub frmEmail_FormClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.FormClosed
        pCustMailAddress = ""
        pEmailAddress = ""
        LCaption = ""

    End Sub

    Private Sub frmEmail_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        btnSend.Enabled = True
        btnSend.Text = "Send &Mail"
        btnSend.Focus()
        ' Only the user MASTER may save or delete stored addresses.
        If gUser <> "MASTER" Then
            btnDelete.Enabled = False
            btnSave.Enabled = False
        End If
        ' The subject is chosen by the calling form's Name; for any other form it stays empty, and
        ' the subject box keeps its existing text.
        If mInvoked = True Then
            If mFrm.Name = "frmSale" Or mFrm.Name = "frmSaleBillPrinting" Then
                LSendSubject = "DorreTra-Invoice"
                If gCompAlias = "SH" Then LSendSubject = "Cylavik-Invoice"
            ElseIf mFrm.Name = "frmDueList" Then
                LSendSubject = "DorreTra-Due List"
            ElseIf mFrm.Name = "frmSalary" Then
                LSendSubject = LCaption
            ElseIf mFrm.Name = "frmrepCommPaymentDetail" Then
                LSendSubject = "Commission Payment Detail "
            ElseIf mFrm.Name = "frmLeaveEncashment" Then
                LSendSubject = LCaption
            End If

        End If
        PickDetails()

        ' Reads mFrm.Name whether or not the form was invoked, so InvokingObject must be set
        ' before the form loads.
        If mFrm.Name = "frmLeaveEncashment" Then txtmsg.Text = pLeaveMsg Else txtmsg.Text = LSendMessage

        If LSendSubject <> "" Then txtsub.Text = LSendSubject

        ' The attachment path must match the file PDF_Format writes. For example, with no passed
        ' address, frmSale and LPath "C:\x\Inv12.rpt", the path becomes
        ' D:\Estemp\Reports\Inv12.pdf. The leave-encashment form leaves the file box untouched.
        Dim lFName As String = System.IO.Path.GetFileNameWithoutExtension(LPath)
        If mFrm.Name <> "frmLeaveEncashment" Then
            If pCustMailAddress <> "" Or pEmailAddress <> "" Then
                If mInvoked = True Then
                    If mFrm.Name = "frmSale" Or mFrm.Name = "frmSaleBillPrinting" Then
                        txtFile.Text = LPath
                    Else
                        txtFile.Text = "D:\Estemp\Reports\" & LCaption & ".pdf"
                    End If
                End If
            Else
                If pDonotCovToPDF = False Then
                    If mFrm.Name = "frmSale" Then
                        txtFile.Text = "D:\Estemp\Reports\" & lFName & ".pdf"
                    Else
                        txtFile.Text = "D:\Estemp\Reports\" & LCaption & ".pdf"
                    End If

                Else
                    txtFile.Text = LPath
                End If
            End If
        End If
        ' Cleared because PickDetails leaves the cursor in this box for a new entry.
        txtEMail.Text = ""

    End Sub
    Private Sub Grid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grid.Click
        ' Toggles selection of the clicked row: empty becomes "Y" and ticked, "Y" becomes empty
        ' and unticked, and any other value is left as it is.
        txtEMail.Text = Grid(1, Grid.CurrentRow.Index).Value
        If Grid(3, Grid.CurrentRow.Index).Value = "" Then
            Grid(3, Grid.CurrentRow.Index).Value = "Y"
            Grid(2, Grid.CurrentRow.Index).Value = True
        ElseIf Grid(3, Grid.CurrentRow.Index).Value = "Y" Then
            Grid(3, Grid.CurrentRow.Index).Value = ""
            Grid(2, Grid.CurrentRow.Index).Value = False

        End If
    End Sub
    Private Sub txtEMail_KeyDown(sender As Object, e As KeyEventArgs) Handles txtEMail.KeyDown


        ' Up and Down move the grid's current row, stopping at the first and last rows, and copy
        ' that row's address; the key press is suppressed so the caret does not move.
        Select Case e.KeyCode
            Case Keys.Up
                e.SuppressKeyPress = True
                If Grid.CurrentRow.Index > 0 Then Grid.CurrentCell = Grid(1, Grid.CurrentRow.Index - 1)
                txtEMail.Text = Trim(Grid(1, Grid.CurrentRow.Index).Value)

            Case Keys.Down
                e.SuppressKeyPress = True
                If Grid.CurrentRow.Index < Grid.RowCount - 1 Then Grid.CurrentCell = Grid(1, Grid.CurrentRow.Index + 1)
                txtEMail.Text = Trim(Grid(1, Grid.CurrentRow.Index).Value)
        End Select
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim mRowCount As Integer = 0
        Dim LMail As String
        If txtEMail.Text <> "" Then
            If ValidateEmailAddress(txtEMail.Text) = False Then
                MsgBox("Invalid Email-ID")
                txtEMail.Focus()
                Exit Sub
            End If
            ' Looks for the typed address in the table first, so an address already stored is
            ' refused and not inserted twice.
            gStrSql = "Select * from MailID where emailId='" & Replace(txtEMail.Text, "'", "''") & " '"
            LReader = gClsDA.GetRecords(gStrSql)
            If LReader.HasRows Then
                LReader.Close()
                MsgBox("Email-ID Already Exists..")
                txtEMail.Text = ""
                txtEMail.Focus()
                Exit Sub
            End If
            LReader.Close()

            LMail = txtEMail.Text
            gStrSql = "Insert into MailID(EmailID) Values('" & Replace(LMail, "'", "''") & "')"
            ExecuteBCA("A", gStrSql, 0)

            ' Finds the first row whose address cell is empty or unset; the new address is placed
            ' there unselected.
            Do While Grid(1, mRowCount).Value <> ""
                mRowCount = mRowCount + 1
            Loop
            Grid(1, mRowCount).Value = txtEMail.Text
        End If


    End Sub

    ''' <summary>
    ''' Adds the address to the grid only for this session, without storing it in MailID and without
    ''' selecting it.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim Irow As Integer = 0
        If txtEMail.Text <> "" Then
            If ValidateEmailAddress(txtEMail.Text) = False Then
                MsgBox("Invalid Email-ID")
                txtEMail.Focus()
                Exit Sub
            End If
            Do While Grid(1, Irow).Value <> ""
                Irow = Irow + 1
            Loop
            Grid(1, Irow).Value = txtEMail.Text
        End If
        txtEMail.Text = ""

    End Sub

    Private Sub cmdbrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdbrowse.Click
        Dim LRow As Integer = 0

        OpenFileDialog1.Multiselect = False
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

        txtFile.Text = OpenFileDialog1.FileName
        btn = "Browse"
    End Sub


    Private Sub txtsub_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtsub.KeyDown, txtmsg.KeyDown

        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter moves focus forward from the subject and message boxes; Up and Down move
                ' focus back or forward by sending Shift+Tab or Tab.
                If sender.name = "txtsub" Then
                    txtsub.Text = txtsub.Text.ToString()
                    SendKeys.Send("{TAB}")
                End If
                If sender.name = "txtmsg" Then
                    txtmsg.Text = txtmsg.Text.ToString()
                    SendKeys.Send("{TAB}")
                End If
            Case Keys.Up
                SendKeys.Send("+{TAB}")
                e.SuppressKeyPress = True
            Case Keys.Down
                SendKeys.Send("{TAB}")
                e.SuppressKeyPress = True
        End Select
    End Sub

    Private Sub clear()
        txtsub.Text = ""
        txtFile.Text = ""
        txtmsg.Text = ""
    End Sub
    Property Slcd() As String
        Get
            Return mSlcd
        End Get
        Set(ByVal Value As String)
            mSlcd = Value
        End Set
    End Property

    ''' <summary>
    ''' Setting the calling form is the only way mInvoked becomes True, which turns on the subject
    ''' choice and the passed-address rows.
    ''' </summary>
    Property InvokingObject() As Form
        Get
            Return mFrm
        End Get
        Set(ByVal Value As Form)
            mFrm = Value
            mInvoked = True
        End Set
    End Property
    Property Acno() As Long
        Get
            Return mAcno
        End Get
        Set(ByVal Value As Long)
            mAcno = Value
        End Set
    End Property
    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click

        ' Exports a fresh PDF unless the user browsed for a file or conversion is switched off.
        If btn <> "Browse" Then
            If pDonotCovToPDF = False Then PDF_Format()
        End If
        Dim i As Integer
        Dim LOutLook As String
        gStrSql = "Select EmailOutlook from control"
        Dim LReader As SqlClient.SqlDataReader = gClsDA.GetRecords(gStrSql)
        ' If the control table has several rows, the last one read decides; if it has none,
        ' LOutLook stays unset and the direct sender is used.
        Do While LReader.Read()
            LOutLook = LReader("EmailOutlook").ToString()
        Loop
        LReader.Close()

        LFileName = txtFile.Text
        ' Each selected row gets its own message with the same subject; the body is the message
        ' text, a blank line, then the text of txt1.
        For i = 0 To Grid.Rows.Count - 1
            If Grid.Rows(i).Cells(3).Value = "Y" Then


                If LFileName <> "" Then LAttachments.Clear()
                If LFileName <> "" Then LAttachments.Add(LFileName)
                If LOutLook = "Y" Then
                    SendEmailMessageOutLook(Trim(Grid.Rows(i).Cells("GrEmailID").Value), txtsub.Text, txtmsg.Text & Chr(13) & Chr(10) & Chr(13) & Chr(10) & txt1.Text, pAutoClickBtnSend, LAttachments)
                Else
                    SendEmailMessage(Trim(Grid.Rows(i).Cells("GrEmailID").Value), LSendFrom, txtsub.Text, txtmsg.Text & Chr(13) & Chr(10) & Chr(13) & Chr(10) & txt1.Text, txtmsg.Text, Nothing, LAttachments)
                End If
            End If
        Next
        ' Closes through Cancel, which also clears the text boxes and disposes the form.
        btnCancel.PerformClick()

    End Sub
    Private Sub PDF_Format()
        Dim lFName As String = System.IO.Path.GetFileNameWithoutExtension(LPath)
        Dim LFileName As String
        ' Names the PDF from LCaption when set, otherwise from LPath's file name; for example,
        ' LCaption "Due List" gives D:\Estemp\Reports\Due List.pdf.
        If LCaption <> "" Then LFileName = "D:\Estemp\Reports\" & LCaption & ".pdf" Else LFileName = "D:\Estemp\Reports\" & lFName & ".pdf"
        Call GenDsn()
        ' The folder of the file to be written (D:\Estemp\Reports), made when missing.
        If My.Computer.FileSystem.DirectoryExists(IO.Path.GetDirectoryName(LFileName)) = False Then
            My.Computer.FileSystem.CreateDirectory(IO.Path.GetDirectoryName(LFileName))
        End If
        ' An existing file of that name is deleted first, so the export always writes a new file.
        If FileIO.FileSystem.FileExists(LFileName) Then
            IO.File.Delete(LFileName)
        End If
        ' Exports whatever report the caller loaded into gRPT; the export runs between the GenDsn
        ' and RemoveDSN calls.
        gRPT.ExportToDisk(ExportFormatType.PortableDocFormat, LFileName)

        Call RemoveDSN()
    End Sub
End Class
