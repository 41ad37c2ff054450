' Lets the user view and edit the settings kept in the Control table: address and contact details,
' backup drive, financial year range, lock dates for sales, purchase, cash and bank, the current
' date, and tax codes. On load it lists local drives through the Scripting FileSystemObject, then
' fills the controls from the Control rows, picking the stored backup drive letter from that list.
' Saving builds one UPDATE statement from the field values, runs it through ExecuteBCA, copies the
' year, lock dates and GST/HSN values into global variables, and closes the form. The other
' handlers move focus on Enter and limit the keys some text boxes accept.
Imports System.Windows.Forms
Imports Belmevel.DeclarationAndConnect
Imports Belmevel.GeneralProcedures
Imports Belmevel.GenaralDataProcedures

Public Class frmStandardSettings

    ''' <summary>
    ''' Tab 0 holds the address fields and tab 1 the financial year fields, so focus goes to the
    ''' first input of whichever tab is shown.
    ''' </summary>
    Private Sub tcMain_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcMain.SelectedIndexChanged
        Select Case tcMain.SelectedIndex
            Case 0
                ESPLTBAddress.Focus()
            Case 1
                dtpFYearFrom.Focus()
        End Select

    End Sub 'tcMain_SelectedIndexChanged
    ''' <summary>
    ''' Enter on the last date field jumps straight to the save button instead of tabbing onward.
    ''' </summary>
    Private Sub dtpCurrDate_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpCurrDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSave.Focus()
        End If
    End Sub

    Private Sub frmStandardSettings_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ESPLTBAddress.Focus()
    End Sub

    Private Sub frmStandardSettings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim vnt, vnt1 As Object
        Dim VClDrive As Integer
        Dim vBtSel As Integer
        Dim vLetter As String
        ' The names are indexed by the FileSystemObject DriveType number (0 Unknown through 5
        ' RAMDISK), so strDrive(vnt1.DriveType) gives the label for a drive.
        Dim strDrive(5) As String
        Dim FSO
        strDrive(0) = "Unknown"
        strDrive(1) = "Removable"
        strDrive(2) = "HardDisk"
        strDrive(3) = "Network Drive"
        strDrive(4) = "CDROM"
        strDrive(5) = "RAMDISK"
        FSO = CreateObject("Scripting.FileSystemObject")
        vnt = FSO.Drives
        For Each vnt1 In vnt
            ' Only removable (1) and fixed (2) drives are listed, each as its letter plus type,
            ' e.g. a fixed drive C appears as "C ( HardDisk)".
            If (vnt1.DriveType = 2 Or vnt1.DriveType = 1) Then
                If (vnt1.DriveType = 2 Or vnt1.DriveType = 1) Then VClDrive = VClDrive + 1
                If VClDrive = 1 Or VClDrive = 2 Then vLetter = vnt1.DriveLetter
                Me.cmbBackUpDrive.Items.Add(vnt1.DriveLetter & " ( " & strDrive(vnt1.DriveType) & ")")
            End If
        Next
        ' Every picker starts at Now, so it keeps a valid value if Control returns no row.
        dtpFYearFrom.Value = Now
        dtpFYearTo.Value = Now
        dtpSPLock.Value = Now
        dtpPLock.Value = Now
        dtpCashLock.Value = Now
        dtpBankLock.Value = Now
        dtpCurrDate.Value = Now
        ESPLTBAddress.CharacterCasing = CharacterCasing.Normal
        ESPLTBAddress1.CharacterCasing = CharacterCasing.Normal
        ESPLTBTelNo.CharacterCasing = CharacterCasing.Normal

        With gClsDA.GetRecords("Select * from Control")
            ' Each row read overwrites the controls, so with several rows the last one's values
            ' are what is shown.
            Do While .Read
                ESPLTBAddress.Text = .Item("Address").ToString
                ESPLTBAddress1.Text = .Item("Address1").ToString
                ESPLTBTelNo.Text = .Item("Tel").ToString
                ESPLTBEmail.Text = .Item("Email").ToString
                While vBtSel < Me.cmbBackUpDrive.Items.Count
                    ' The first character of a list entry is its drive letter; comparing it
                    ' upper-cased with BackupDrive selects e.g. "D ( HardDisk)" for a stored "d".
                    If UCase(Mid(Me.cmbBackUpDrive.Items(vBtSel), 1, 1)) = UCase(.Item("BackupDrive")) Then
                        Me.cmbBackUpDrive.SelectedIndex = vBtSel
                        Exit While
                    End If
                    vBtSel = vBtSel + 1
                End While

                Me.dtpFYearFrom.Value = .Item("FyearFrom")
                Me.dtpFYearTo.Value = .Item("FyearTo")
                Me.dtpSPLock.Value = .Item("SaleLock")
                ' Only PurchaseLock is checked for a null value, which falls back to today's date.
                Me.dtpPLock.Value = IIf(IsDBNull(.Item("PurchaseLock")), Now.Date, .Item("PurchaseLock"))
                Me.dtpCashLock.Value = .Item("CashLock")
                Me.dtpBankLock.Value = .Item("BankLock")
                Me.dtpCurrDate.Value = .Item("CurrDate")
                txtOutlook.Text = .Item("EmailOutlook").ToString
                txtCinNO.Text = .Item("CINNo").ToString
                txtGSTNo.Text = .Item("GSTNo").ToString
                txtHSNCode.Text = .Item("HSNCode").ToString

            Loop
            .Close()
        End With
        ' The short date string converts back to today at midnight, so the current-date picker and
        ' its label are hidden only when the stored CurrDate is exactly today with no time part.
        If Me.dtpCurrDate.Value = Now.ToShortDateString Then
            dtpCurrDate.Visible = False
            lblCurrDate.Visible = False
        End If

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim vMailoutlook As String
        Dim vAddress As String = Trim(ESPLTBAddress.Text)
        Dim vAddress1 As String = Trim(ESPLTBAddress1.Text)
        Dim vTel As String = Trim(ESPLTBTelNo.Text)
        Dim vEmail As String = Trim(ESPLTBEmail.Text)
        ' The stored backup drive is just the letter, the first character of the combo text.
        Dim vBackUpDrive As String = Mid(Me.cmbBackUpDrive.Text, 1, 1)
        Dim vFyearFrom As Date = Me.dtpFYearFrom.Value
        Dim vFyearTo As Date = Me.dtpFYearTo.Value
        Dim vSaleLock As Date = Me.dtpSPLock.Value
        Dim vPurchaseLock As Date = Me.dtpPLock.Value
        Dim vCashLock As Date = Me.dtpCashLock.Value
        Dim vBanklock As Date = Me.dtpBankLock.Value
        Dim vCurrDate As Date = Me.dtpCurrDate.Value
        vMailoutlook = txtOutlook.Text
        Dim vCinNo As String = Trim(txtCinNO.Text)
        Dim vGSTNo As String = Trim(txtGSTNo.Text)
        Dim vHSNCode As String = Trim(txtHSNCode.Text)

        ' Single quotes in text values are doubled so they stay inside the SQL string literals;
        ' dates are put in using their default string form. The statement has no WHERE clause, so
        ' it updates every row of Control.
        gStrSql = "update control set Address='" & Replace(vAddress, "'", "''") & "',Address1='" & Replace(vAddress1, "'", "''") & "',Tel='" & Replace(vTel, "'", "''") & "',Email='" & Replace(vEmail, "'", "''") & "',BackupDrive='" & Replace(vBackUpDrive, "'", "''") & "',FyearFrom='" & vFyearFrom & "',FyearTo='" & vFyearTo & "',SaleLock='" & _
                vSaleLock & "',PurchaseLock='" & vPurchaseLock & "',CashLock='" & vCashLock & "', BankLock='" & vBanklock & "',CurrDate='" & vCurrDate & "',EmailOutlook = '" & Replace(vMailoutlook, "'", "''") & "',CINNo='" & Replace(vCinNo, "'", "''") & "',GSTNo='" & Replace(vGSTNo, "'", "''") & "',HSNCode='" & Replace(vHSNCode, "'", "''") & "'"
        ExecuteBCA("A", gStrSql, 0)
        ' The globals are refreshed so the rest of the program sees the new year range, lock dates
        ' and tax codes without rereading Control; the purchase lock is stored in gVATReturnLock.
        gFyearFrom = vFyearFrom
        gFyearTo = vFyearTo
        gSaleLock = vSaleLock
        gVATReturnLock = vPurchaseLock
        gBankLock = vBanklock
        gCashLock = vCashLock
        gGSTNo = vGSTNo
        gHSNCode = vHSNCode

        Me.Close()
    End Sub

    ''' <summary>
    ''' Despite its name, this handles the backup drive combo, where Enter is turned into a Tab
    ''' keystroke to move to the next control.
    ''' </summary>
    Private Sub txtBankBalDys_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbBackUpDrive.KeyDown
        If e.KeyCode = Keys.Return Then
            SendKeys.Send("{Tab}")
        End If
    End Sub

    Private Sub txtBankBalDys_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHSNCode.KeyPress
        ' Only digits, Enter and Backspace reach txtHSNCode; every other character is discarded.
        If IsNumeric(e.KeyChar) = True Or e.KeyChar = Chr(Keys.Enter) Or e.KeyChar = Chr(Keys.Back) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub dtpFYearFrom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpFYearFrom.KeyDown, dtpFYearTo.KeyDown, dtpCashLock.KeyDown, dtpBankLock.KeyDown, dtpPLock.KeyDown, dtpSPLock.KeyDown
        If e.KeyCode = Keys.Return Then
            SendKeys.Send("{Tab}")
        End If
    End Sub

    ''' <summary>
    ''' These four text boxes all pass their key-down events to Checkkeyvalue.
    ''' </summary>
    Private Sub txtOutlook_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOutlook.KeyDown, txtCinNO.KeyDown, txtGSTNo.KeyDown, txtHSNCode.KeyDown
        Checkkeyvalue(e)

    End Sub
    Private Sub txtOutlook_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOutlook.KeyPress

        ' txtOutlook accepts only Y or N in either case, plus control characters such as
        ' Backspace.
        If UCase(e.KeyChar) Like "[YN]" Or Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub
End Class
