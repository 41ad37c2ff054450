Partial Class frmCustomerMaster
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnClose1 As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents ESPLTBCode As ESPLTextBox.ESPLTextBox
    Friend WithEvents ESPLTBCityCode As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbState As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBAreaCode As ESPLTextBox.ESPLTextBox
    Friend WithEvents ESPLTBAreaName As ESPLTextBox.ESPLTextBox
    Friend WithEvents ESPLTBTypeName As ESPLTextBox.ESPLTextBox
    Friend WithEvents ESPLTBTypeCode As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBSmanName As ESPLTextBox.ESPLTextBox
    Friend WithEvents ESPLTBSmanCode As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBDealerName As ESPLTextBox.ESPLTextBox
    Friend WithEvents ESPLTBDealerCode As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents gbContact As System.Windows.Forms.GroupBox
    Friend WithEvents GridContact As System.Windows.Forms.DataGridView
    Friend WithEvents gbExtra As System.Windows.Forms.GroupBox
    Friend WithEvents ESPLTBReference As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents chkCentral As System.Windows.Forms.CheckBox
    Friend WithEvents ESPLTBStatus As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cmbDC As System.Windows.Forms.ComboBox
    Friend WithEvents ESPLTBAbop As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBEmail As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents gbPayment As System.Windows.Forms.GroupBox
    Friend WithEvents dtpRegDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBRegAmount As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents dtpAMCDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ESPLTBAMCAmount As ESPLTextBox.ESPLTextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents rbAMC As System.Windows.Forms.RadioButton
    Friend WithEvents rbCash As System.Windows.Forms.RadioButton

End Class
