''' <summary>
''' Acts as a settings hub: a list view offers nine entries, and choosing one opens the matching
''' settings dialog modally. The selection drives two handlers that must keep the same index order.
''' The click handler opens a dialog; the selection-change handler shows a caption and description
''' for the highlighted entry. Enter in the list reuses the click path. On load the first entry is
''' preselected so the labels start filled. A timer blinks the caption.
''' </summary>
Public Class frmSettings

    ''' <summary>
    ''' Only the first selected index in the chain counts. If no item is selected, all nine indexes
    ''' are read, so the list must hold at least nine items. Each dialog is the My.Forms default
    ''' instance. Disposing it after ShowDialog returns makes the next access build a fresh form, so
    ''' values from an earlier opening are not kept.
    ''' </summary>
    Private Sub lvItems_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvItems.Click
        If lvItems.Items(0).Selected Then
            My.Forms.frmStandardSettings.ShowDialog()
            My.Forms.frmStandardSettings.Dispose()
        ElseIf lvItems.Items(1).Selected Then
            My.Forms.frmProgrammeSettings.ShowDialog()
            My.Forms.frmProgrammeSettings.Dispose()
        ElseIf lvItems.Items(2).Selected Then 'Transaction narrations
            My.Forms.frmTransactionsNarrations.ShowDialog()
            My.Forms.frmTransactionsNarrations.Dispose()
        ElseIf lvItems.Items(3).Selected Then
            My.Forms.frmInvoiceNarrations.ShowDialog()
            My.Forms.frmInvoiceNarrations.Dispose()
        ElseIf lvItems.Items(4).Selected Then
            My.Forms.frmServicesSettings.ShowDialog()
            My.Forms.frmServicesSettings.Dispose()
        ElseIf lvItems.Items(5).Selected Then 'Sales Narrations
            ' The same narration form serves sales and vouchers (entry 7). The type must be set
            ' before ShowDialog because the fresh instance starts without it.
            My.Forms.FrmSaleNarrations.pNarrType = "SALE"
            My.Forms.FrmSaleNarrations.ShowDialog()
            My.Forms.FrmSaleNarrations.Dispose()
        ElseIf lvItems.Items(6).Selected Then 'Support category
            ' Entries 6 and 8 share this form. The group name and the invoking form are set before
            ' it opens, and the group name picks which master it edits.
            My.Forms.FrmSupportCategory.InvokingObject = Me
            My.Forms.FrmSupportCategory.pGbName = "SuppCat"
            My.Forms.FrmSupportCategory.ShowDialog()
            My.Forms.FrmSupportCategory.Dispose()
        ElseIf lvItems.Items(7).Selected Then 'Voucher narration
            My.Forms.FrmSaleNarrations.pNarrType = "VOUCHER"
            My.Forms.FrmSaleNarrations.ShowDialog()
            My.Forms.FrmSaleNarrations.Dispose()
        ElseIf lvItems.Items(8).Selected Then 'MacID master
            My.Forms.FrmSupportCategory.pGbName = "MacID"
            My.Forms.FrmSupportCategory.InvokingObject = Me
            My.Forms.FrmSupportCategory.ShowDialog()
            My.Forms.FrmSupportCategory.Dispose()
        End If
    End Sub

    Private Sub lvItems_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvItems.KeyDown
        ' Passing Nothing is fine because the click handler reads only lvItems, not its arguments.
        If Not e.KeyCode = Keys.Enter Then Exit Sub
        lvItems_Click(Nothing, Nothing)
    End Sub

    Private Sub lvItems_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvItems.SelectedIndexChanged
        ' The indexes must match those in lvItems_Click, so each caption describes the dialog that
        ' entry opens.
        If lvItems.Items(0).Selected Then
            lblCaptions.Text = "Standard Settings"
            lblDescription.Text = "Settings related to Programs can be Changed as per user requirnment. eg. Company's Address, Telephone Numbers,Tin Number, Default Backup Drive, Etc"
        ElseIf lvItems.Items(1).Selected Then
            lblCaptions.Text = "Programme Settings"
            lblDescription.Text = "Settings related to Programs can be Changed as per user requirnment. eg. Company's Address, Telephone Numbers, D.L. Number,Tin Number, Default Backup Drive, Etc"
        ElseIf lvItems.Items(2).Selected Then
            lblCaptions.Text = "Transactions Narrations"
            lblDescription.Text = "Settings related to Transaction Narrations used in Sale, Receipt, Etc."
        ElseIf lvItems.Items(3).Selected Then
            lblCaptions.Text = "Invoice Narrations"
            lblDescription.Text = "Settings related to Invoice Narrations used in Printing"
        ElseIf lvItems.Items(4).Selected Then
            lblCaptions.Text = "Services Settings"
            lblDescription.Text = "Services Settings used to maintain available Services"
        ElseIf lvItems.Items(5).Selected Then
            lblCaptions.Text = "Sales Narrations"
            lblDescription.Text = "Settings related to Sales Narrations used in Printing"""
        ElseIf lvItems.Items(6).Selected Then
            lblCaptions.Text = "Support Category"
            lblDescription.Text = "Settings related to Support Category"""
        ElseIf lvItems.Items(7).Selected Then
            lblCaptions.Text = "Voucher Narrations"
            lblDescription.Text = "Settings related to Voucher Narrations used in Printing"""
        ElseIf lvItems.Items(8).Selected Then
            lblCaptions.Text = "Machine ID Master"
            lblDescription.Text = "Settings related to Machine ID Master"
        Else
            lblCaptions.Text = ""
            lblDescription.Text = ""
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub frmSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Selecting here raises SelectedIndexChanged, which fills the caption and description
        ' before the user acts.
        lvItems.Items(0).Selected = True
    End Sub

    Private Sub tmCaption_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmCaption.Tick
        ' Each tick flips visibility, so the caption blinks at twice the timer interval.
        lblCaptions.Visible = Not lblCaptions.Visible
    End Sub
End Class
