<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDVDCDBurner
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDVDCDBurner))
        Me.cmdOrderLicense = New System.Windows.Forms.Button()
        Me.label2 = New System.Windows.Forms.Label()
        Me.pictureBox1 = New System.Windows.Forms.PictureBox()
        Me.pictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lblDrives = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.label3 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnMediaType = New System.Windows.Forms.Button()
        Me.lblMedia = New System.Windows.Forms.Label()
        Me.btnMediaSize = New System.Windows.Forms.Button()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lstItems = New System.Windows.Forms.ListBox()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnOpen = New System.Windows.Forms.Button()
        Me.btnCapability = New System.Windows.Forms.Button()
        Me.btnBurn = New System.Windows.Forms.Button()
        Me.lblVerification = New System.Windows.Forms.Label()
        Me.cmboVerification = New System.Windows.Forms.ComboBox()
        Me.chkEject = New System.Windows.Forms.CheckBox()
        Me.chkCloseMedia = New System.Windows.Forms.CheckBox()
        Me.lblMediaLable = New System.Windows.Forms.Label()
        Me.txtMediaLable = New System.Windows.Forms.TextBox()
        Me.prgProgress = New System.Windows.Forms.ProgressBar()
        Me.btnRemove = New System.Windows.Forms.Button()
        Me.btnAddDir = New System.Windows.Forms.Button()
        Me.btnAddFiles = New System.Windows.Forms.Button()
        Me.comboDrives = New System.Windows.Forms.ComboBox()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdOrderLicense
        '
        Me.cmdOrderLicense.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmdOrderLicense.Image = CType(resources.GetObject("cmdOrderLicense.Image"), System.Drawing.Image)
        Me.cmdOrderLicense.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdOrderLicense.Location = New System.Drawing.Point(473, 388)
        Me.cmdOrderLicense.Name = "cmdOrderLicense"
        Me.cmdOrderLicense.Size = New System.Drawing.Size(160, 23)
        Me.cmdOrderLicense.TabIndex = 315
        Me.cmdOrderLicense.Text = "Order a license online"
        Me.cmdOrderLicense.UseVisualStyleBackColor = True
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.ForeColor = System.Drawing.Color.White
        Me.label2.Location = New System.Drawing.Point(8, 9)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(205, 25)
        Me.label2.TabIndex = 311
        Me.label2.Text = "CSDVDCDBurner |"
        '
        'pictureBox1
        '
        Me.pictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pictureBox1.Location = New System.Drawing.Point(-30, -1)
        Me.pictureBox1.Name = "pictureBox1"
        Me.pictureBox1.Size = New System.Drawing.Size(957, 45)
        Me.pictureBox1.TabIndex = 312
        Me.pictureBox1.TabStop = False
        '
        'pictureBox2
        '
        Me.pictureBox2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.pictureBox2.Location = New System.Drawing.Point(-20, 7)
        Me.pictureBox2.Name = "pictureBox2"
        Me.pictureBox2.Size = New System.Drawing.Size(957, 45)
        Me.pictureBox2.TabIndex = 313
        Me.pictureBox2.TabStop = False
        '
        'lblDrives
        '
        Me.lblDrives.AutoSize = True
        Me.lblDrives.Location = New System.Drawing.Point(11, 70)
        Me.lblDrives.Name = "lblDrives"
        Me.lblDrives.Size = New System.Drawing.Size(40, 13)
        Me.lblDrives.TabIndex = 310
        Me.lblDrives.Text = "Drives:"
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.ForeColor = System.Drawing.Color.White
        Me.label3.Location = New System.Drawing.Point(210, 16)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(285, 16)
        Me.label3.TabIndex = 314
        Me.label3.Text = ".NET component to burn DVDs and CDs."
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(254, 388)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(75, 23)
        Me.btnClear.TabIndex = 309
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'btnMediaType
        '
        Me.btnMediaType.Location = New System.Drawing.Point(396, 117)
        Me.btnMediaType.Name = "btnMediaType"
        Me.btnMediaType.Size = New System.Drawing.Size(75, 23)
        Me.btnMediaType.TabIndex = 308
        Me.btnMediaType.Text = "Media Type"
        Me.btnMediaType.UseVisualStyleBackColor = True
        '
        'lblMedia
        '
        Me.lblMedia.Location = New System.Drawing.Point(177, 118)
        Me.lblMedia.Name = "lblMedia"
        Me.lblMedia.Size = New System.Drawing.Size(194, 41)
        Me.lblMedia.TabIndex = 307
        Me.lblMedia.Text = "Media"
        '
        'btnMediaSize
        '
        Me.btnMediaSize.Location = New System.Drawing.Point(477, 117)
        Me.btnMediaSize.Name = "btnMediaSize"
        Me.btnMediaSize.Size = New System.Drawing.Size(75, 23)
        Me.btnMediaSize.TabIndex = 306
        Me.btnMediaSize.Text = "Media Size"
        Me.btnMediaSize.UseVisualStyleBackColor = True
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(105, 554)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(438, 17)
        Me.lblStatus.TabIndex = 305
        Me.lblStatus.Text = "..."
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(558, 554)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 304
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lstItems
        '
        Me.lstItems.FormattingEnabled = True
        Me.lstItems.Location = New System.Drawing.Point(11, 162)
        Me.lstItems.Name = "lstItems"
        Me.lstItems.Size = New System.Drawing.Size(622, 212)
        Me.lstItems.TabIndex = 303
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(92, 118)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 302
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnOpen
        '
        Me.btnOpen.Location = New System.Drawing.Point(11, 118)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(75, 23)
        Me.btnOpen.TabIndex = 301
        Me.btnOpen.Text = "Open"
        Me.btnOpen.UseVisualStyleBackColor = True
        '
        'btnCapability
        '
        Me.btnCapability.Location = New System.Drawing.Point(558, 117)
        Me.btnCapability.Name = "btnCapability"
        Me.btnCapability.Size = New System.Drawing.Size(75, 23)
        Me.btnCapability.TabIndex = 300
        Me.btnCapability.Text = "Capability"
        Me.btnCapability.UseVisualStyleBackColor = True
        '
        'btnBurn
        '
        Me.btnBurn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBurn.Location = New System.Drawing.Point(11, 554)
        Me.btnBurn.Name = "btnBurn"
        Me.btnBurn.Size = New System.Drawing.Size(75, 23)
        Me.btnBurn.TabIndex = 299
        Me.btnBurn.Text = "Burn"
        Me.btnBurn.UseVisualStyleBackColor = True
        '
        'lblVerification
        '
        Me.lblVerification.AutoSize = True
        Me.lblVerification.Location = New System.Drawing.Point(412, 491)
        Me.lblVerification.Name = "lblVerification"
        Me.lblVerification.Size = New System.Drawing.Size(62, 13)
        Me.lblVerification.TabIndex = 298
        Me.lblVerification.Text = "Verification:"
        '
        'cmboVerification
        '
        Me.cmboVerification.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmboVerification.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmboVerification.FormattingEnabled = True
        Me.cmboVerification.Items.AddRange(New Object() {"No", "Quick", "Full"})
        Me.cmboVerification.Location = New System.Drawing.Point(477, 489)
        Me.cmboVerification.Name = "cmboVerification"
        Me.cmboVerification.Size = New System.Drawing.Size(156, 21)
        Me.cmboVerification.TabIndex = 297
        '
        'chkEject
        '
        Me.chkEject.AutoSize = True
        Me.chkEject.Checked = True
        Me.chkEject.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEject.Location = New System.Drawing.Point(341, 490)
        Me.chkEject.Name = "chkEject"
        Me.chkEject.Size = New System.Drawing.Size(50, 17)
        Me.chkEject.TabIndex = 296
        Me.chkEject.Text = "Eject"
        Me.chkEject.UseVisualStyleBackColor = True
        '
        'chkCloseMedia
        '
        Me.chkCloseMedia.AutoSize = True
        Me.chkCloseMedia.Location = New System.Drawing.Point(241, 491)
        Me.chkCloseMedia.Name = "chkCloseMedia"
        Me.chkCloseMedia.Size = New System.Drawing.Size(84, 17)
        Me.chkCloseMedia.TabIndex = 295
        Me.chkCloseMedia.Text = "Close Media"
        Me.chkCloseMedia.UseVisualStyleBackColor = True
        '
        'lblMediaLable
        '
        Me.lblMediaLable.AutoSize = True
        Me.lblMediaLable.Location = New System.Drawing.Point(8, 474)
        Me.lblMediaLable.Name = "lblMediaLable"
        Me.lblMediaLable.Size = New System.Drawing.Size(65, 13)
        Me.lblMediaLable.TabIndex = 294
        Me.lblMediaLable.Text = "Media Lable"
        '
        'txtMediaLable
        '
        Me.txtMediaLable.Location = New System.Drawing.Point(11, 490)
        Me.txtMediaLable.Name = "txtMediaLable"
        Me.txtMediaLable.Size = New System.Drawing.Size(216, 20)
        Me.txtMediaLable.TabIndex = 293
        Me.txtMediaLable.Text = "Lable Name"
        '
        'prgProgress
        '
        Me.prgProgress.Location = New System.Drawing.Point(11, 590)
        Me.prgProgress.Name = "prgProgress"
        Me.prgProgress.Size = New System.Drawing.Size(622, 29)
        Me.prgProgress.TabIndex = 292
        '
        'btnRemove
        '
        Me.btnRemove.Location = New System.Drawing.Point(173, 388)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(75, 23)
        Me.btnRemove.TabIndex = 291
        Me.btnRemove.Text = "Remove"
        Me.btnRemove.UseVisualStyleBackColor = True
        '
        'btnAddDir
        '
        Me.btnAddDir.Location = New System.Drawing.Point(92, 388)
        Me.btnAddDir.Name = "btnAddDir"
        Me.btnAddDir.Size = New System.Drawing.Size(75, 23)
        Me.btnAddDir.TabIndex = 290
        Me.btnAddDir.Text = "Add Dir"
        Me.btnAddDir.UseVisualStyleBackColor = True
        '
        'btnAddFiles
        '
        Me.btnAddFiles.Location = New System.Drawing.Point(11, 388)
        Me.btnAddFiles.Name = "btnAddFiles"
        Me.btnAddFiles.Size = New System.Drawing.Size(75, 23)
        Me.btnAddFiles.TabIndex = 289
        Me.btnAddFiles.Text = "Add Files"
        Me.btnAddFiles.UseVisualStyleBackColor = True
        '
        'comboDrives
        '
        Me.comboDrives.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboDrives.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.comboDrives.FormattingEnabled = True
        Me.comboDrives.Location = New System.Drawing.Point(11, 90)
        Me.comboDrives.Name = "comboDrives"
        Me.comboDrives.Size = New System.Drawing.Size(622, 21)
        Me.comboDrives.TabIndex = 288
        '
        'frmDVDCDBurner
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(646, 638)
        Me.Controls.Add(Me.cmdOrderLicense)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.lblDrives)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnMediaType)
        Me.Controls.Add(Me.lblMedia)
        Me.Controls.Add(Me.btnMediaSize)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lstItems)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnOpen)
        Me.Controls.Add(Me.btnCapability)
        Me.Controls.Add(Me.btnBurn)
        Me.Controls.Add(Me.lblVerification)
        Me.Controls.Add(Me.cmboVerification)
        Me.Controls.Add(Me.chkEject)
        Me.Controls.Add(Me.chkCloseMedia)
        Me.Controls.Add(Me.lblMediaLable)
        Me.Controls.Add(Me.txtMediaLable)
        Me.Controls.Add(Me.prgProgress)
        Me.Controls.Add(Me.btnRemove)
        Me.Controls.Add(Me.btnAddDir)
        Me.Controls.Add(Me.btnAddFiles)
        Me.Controls.Add(Me.comboDrives)
        Me.Controls.Add(Me.pictureBox1)
        Me.Controls.Add(Me.pictureBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDVDCDBurner"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CSDVDCDBurner - VB Full Example"
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents cmdOrderLicense As System.Windows.Forms.Button
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents pictureBox1 As System.Windows.Forms.PictureBox
    Private WithEvents pictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblDrives As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Private WithEvents label3 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Private WithEvents btnMediaType As System.Windows.Forms.Button
    Friend WithEvents lblMedia As System.Windows.Forms.Label
    Private WithEvents btnMediaSize As System.Windows.Forms.Button
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Private WithEvents btnCancel As System.Windows.Forms.Button
    Private WithEvents lstItems As System.Windows.Forms.ListBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Private WithEvents btnCapability As System.Windows.Forms.Button
    Private WithEvents btnBurn As System.Windows.Forms.Button
    Private WithEvents lblVerification As System.Windows.Forms.Label
    Private WithEvents cmboVerification As System.Windows.Forms.ComboBox
    Friend WithEvents chkEject As System.Windows.Forms.CheckBox
    Friend WithEvents chkCloseMedia As System.Windows.Forms.CheckBox
    Friend WithEvents lblMediaLable As System.Windows.Forms.Label
    Friend WithEvents txtMediaLable As System.Windows.Forms.TextBox
    Friend WithEvents prgProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents btnAddDir As System.Windows.Forms.Button
    Friend WithEvents btnAddFiles As System.Windows.Forms.Button
    Friend WithEvents comboDrives As System.Windows.Forms.ComboBox

End Class
