<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmViewReport
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmViewReport))
        Me.crvView = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'crvView
        '
        Me.crvView.ActiveViewIndex = -1
        Me.crvView.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.crvView.DisplayGroupTree = False
        Me.crvView.Dock = System.Windows.Forms.DockStyle.Top
        Me.crvView.Location = New System.Drawing.Point(0, 0)
        Me.crvView.Name = "crvView"
        Me.crvView.Padding = New System.Windows.Forms.Padding(0, 25, 0, 0)
        Me.crvView.SelectionFormula = ""
        Me.crvView.Size = New System.Drawing.Size(1286, 890)
        Me.crvView.TabIndex = 2
        Me.crvView.ViewTimeSelectionFormula = ""
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.cmdExit.BackgroundImage = CType(resources.GetObject("cmdExit.BackgroundImage"), System.Drawing.Image)
        Me.cmdExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdExit.Location = New System.Drawing.Point(1235, 30)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(39, 28)
        Me.cmdExit.TabIndex = 8
        Me.cmdExit.TabStop = False
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'frmViewReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1286, 949)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.crvView)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.Name = "frmViewReport"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents crvView As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents cmdExit As System.Windows.Forms.Button
End Class
