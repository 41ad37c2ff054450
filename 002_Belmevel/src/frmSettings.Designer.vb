<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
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
        Me.components = New System.ComponentModel.Container()
        Dim ListViewGroup1 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Settings", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup2 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Narrations", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Standard Settings"}, 9, System.Drawing.Color.Maroon, System.Drawing.Color.Empty, Nothing)
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Programme Settings"}, 0, System.Drawing.Color.OrangeRed, System.Drawing.Color.Empty, Nothing)
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Transaction Narrations"}, "foldergreen.png", System.Drawing.Color.DarkSlateGray, System.Drawing.Color.Empty, Nothing)
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Invoice Narrations"}, 19, System.Drawing.Color.MidnightBlue, System.Drawing.Color.Empty, Nothing)
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Services Settings"}, "Settings.png", System.Drawing.Color.SeaGreen, System.Drawing.Color.Empty, Nothing)
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Sales Narrations"}, "paste.ico", System.Drawing.Color.Purple, System.Drawing.Color.Empty, Nothing)
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Support category"}, "Settings.png", System.Drawing.SystemColors.WindowFrame, System.Drawing.Color.Empty, Nothing)
        Dim ListViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Voucher Narrations"}, "paste.ico", System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer)), System.Drawing.Color.Empty, Nothing)
        Dim ListViewItem9 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"MacID   Master"}, "SecurityLock.png", System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.Empty, Nothing)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettings))
        Me.lvItems = New System.Windows.Forms.ListView()
        Me.imlItems = New System.Windows.Forms.ImageList(Me.components)
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblCaptions = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.tmCaption = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lvItems
        '
        Me.lvItems.BackColor = System.Drawing.Color.Beige
        Me.lvItems.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvItems.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvItems.GridLines = True
        ListViewGroup1.Header = "Settings"
        ListViewGroup1.Name = "GSettings"
        ListViewGroup2.Header = "Narrations"
        ListViewGroup2.Name = "GNarrations"
        Me.lvItems.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup1, ListViewGroup2})
        Me.lvItems.HideSelection = False
        ListViewItem1.Group = ListViewGroup1
        ListViewItem2.Group = ListViewGroup1
        ListViewItem3.Group = ListViewGroup2
        ListViewItem4.Group = ListViewGroup2
        ListViewItem5.Group = ListViewGroup1
        ListViewItem6.Group = ListViewGroup2
        ListViewItem7.Group = ListViewGroup1
        ListViewItem8.Group = ListViewGroup2
        ListViewItem9.Group = ListViewGroup1
        Me.lvItems.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5, ListViewItem6, ListViewItem7, ListViewItem8, ListViewItem9})
        Me.lvItems.LargeImageList = Me.imlItems
        Me.lvItems.Location = New System.Drawing.Point(0, 224)
        Me.lvItems.MultiSelect = False
        Me.lvItems.Name = "lvItems"
        Me.lvItems.Size = New System.Drawing.Size(1270, 572)
        Me.lvItems.TabIndex = 0
        Me.lvItems.UseCompatibleStateImageBehavior = False
        '
        'imlItems
        '
        Me.imlItems.ImageStream = CType(resources.GetObject("imlItems.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlItems.TransparentColor = System.Drawing.Color.Transparent
        Me.imlItems.Images.SetKeyName(0, "Computer.png")
        Me.imlItems.Images.SetKeyName(1, "foldergreen.png")
        Me.imlItems.Images.SetKeyName(2, "personalization.png")
        Me.imlItems.Images.SetKeyName(3, "1403_Globe.png")
        Me.imlItems.Images.SetKeyName(4, "SecurityLock.png")
        Me.imlItems.Images.SetKeyName(5, "Settings.png")
        Me.imlItems.Images.SetKeyName(6, "Users.png")
        Me.imlItems.Images.SetKeyName(7, "Journal.png")
        Me.imlItems.Images.SetKeyName(8, "generic_picture.png")
        Me.imlItems.Images.SetKeyName(9, "Generic_Application.png")
        Me.imlItems.Images.SetKeyName(10, "VPN.png")
        Me.imlItems.Images.SetKeyName(11, "move.ico")
        Me.imlItems.Images.SetKeyName(12, "paste.ico")
        Me.imlItems.Images.SetKeyName(13, "Rename.ico")
        Me.imlItems.Images.SetKeyName(14, "autoList.ico")
        Me.imlItems.Images.SetKeyName(15, "autoplay.ico")
        Me.imlItems.Images.SetKeyName(16, "autorun.ico")
        Me.imlItems.Images.SetKeyName(17, "burnCD.ico")
        Me.imlItems.Images.SetKeyName(18, "connect_toNetwork.ico")
        Me.imlItems.Images.SetKeyName(19, "copy.ico")
        Me.imlItems.Images.SetKeyName(20, "preferences.ico")
        Me.imlItems.Images.SetKeyName(21, "Gear.ico")
        Me.imlItems.Images.SetKeyName(22, "New.ico")
        Me.imlItems.Images.SetKeyName(23, "zippedFile.png")
        Me.imlItems.Images.SetKeyName(24, "CPU.png")
        Me.imlItems.Images.SetKeyName(25, "Folder_Closed.png")
        Me.imlItems.Images.SetKeyName(26, "Folder_Open.png")
        Me.imlItems.Images.SetKeyName(27, "Generic_Device.png")
        Me.imlItems.Images.SetKeyName(28, "Hard_Drive.png")
        Me.imlItems.Images.SetKeyName(29, "Stuffed_Folder.png")
        '
        'lblDescription
        '
        Me.lblDescription.Font = New System.Drawing.Font("Arial Narrow", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescription.ForeColor = System.Drawing.Color.Black
        Me.lblDescription.Location = New System.Drawing.Point(469, 9)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(557, 200)
        Me.lblDescription.TabIndex = 1
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.Color.White
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.Color.Purple
        Me.cmdExit.Location = New System.Drawing.Point(1135, 820)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(96, 32)
        Me.cmdExit.TabIndex = 2
        Me.cmdExit.Text = "Close"
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkMagenta
        Me.Label1.Location = New System.Drawing.Point(12, 105)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 24)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "SETTINGS"
        '
        'lblCaptions
        '
        Me.lblCaptions.Font = New System.Drawing.Font("Monotype Corsiva", 27.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaptions.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblCaptions.Location = New System.Drawing.Point(130, 9)
        Me.lblCaptions.Name = "lblCaptions"
        Me.lblCaptions.Size = New System.Drawing.Size(333, 156)
        Me.lblCaptions.TabIndex = 5
        Me.lblCaptions.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 9)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(112, 93)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'tmCaption
        '
        Me.tmCaption.Enabled = True
        Me.tmCaption.Interval = 500
        '
        'frmSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1280, 756)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblCaptions)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.lvItems)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "frmSettings"
        Me.Text = "Settings"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lvItems As System.Windows.Forms.ListView
    Friend WithEvents imlItems As System.Windows.Forms.ImageList
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblCaptions As System.Windows.Forms.Label
    Friend WithEvents tmCaption As System.Windows.Forms.Timer
End Class
