<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.lblISOImageFile = New System.Windows.Forms.Label
        Me.txtISOImageFile = New System.Windows.Forms.TextBox
        Me.cmdChooseISO = New System.Windows.Forms.Button
        Me.lblDriveName = New System.Windows.Forms.Label
        Me.cboBurnTo = New System.Windows.Forms.ComboBox
        Me.fraBurnOptions = New System.Windows.Forms.GroupBox
        Me.pnlCDOptions = New System.Windows.Forms.Panel
        Me.chkCDSession = New System.Windows.Forms.CheckBox
        Me.chkCDErase = New System.Windows.Forms.CheckBox
        Me.pnlChooseOption = New System.Windows.Forms.Panel
        Me.lblChooseOption = New System.Windows.Forms.Label
        Me.pnlDVDOptions = New System.Windows.Forms.Panel
        Me.chkDVDErase = New System.Windows.Forms.CheckBox
        Me.cmdBurn = New System.Windows.Forms.Button
        Me.cboBurnAs = New System.Windows.Forms.ComboBox
        Me.lblBurnAs = New System.Windows.Forms.Label
        Me.mnuMainMenu = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.skinEngine1 = New Sunisoft.IrisSkin.SkinEngine(CType(Me, System.ComponentModel.Component))
        Me.fraBurnOptions.SuspendLayout()
        Me.pnlCDOptions.SuspendLayout()
        Me.pnlChooseOption.SuspendLayout()
        Me.pnlDVDOptions.SuspendLayout()
        Me.mnuMainMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblISOImageFile
        '
        Me.lblISOImageFile.AutoSize = True
        Me.lblISOImageFile.Location = New System.Drawing.Point(12, 42)
        Me.lblISOImageFile.Name = "lblISOImageFile"
        Me.lblISOImageFile.Size = New System.Drawing.Size(79, 13)
        Me.lblISOImageFile.TabIndex = 0
        Me.lblISOImageFile.Text = "ISO &Image File:"
        '
        'txtISOImageFile
        '
        Me.txtISOImageFile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtISOImageFile.Location = New System.Drawing.Point(97, 39)
        Me.txtISOImageFile.Name = "txtISOImageFile"
        Me.txtISOImageFile.ReadOnly = True
        Me.txtISOImageFile.Size = New System.Drawing.Size(336, 20)
        Me.txtISOImageFile.TabIndex = 1
        '
        'cmdChooseISO
        '
        Me.cmdChooseISO.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdChooseISO.Location = New System.Drawing.Point(439, 39)
        Me.cmdChooseISO.Name = "cmdChooseISO"
        Me.cmdChooseISO.Size = New System.Drawing.Size(23, 20)
        Me.cmdChooseISO.TabIndex = 2
        Me.cmdChooseISO.Text = "..."
        Me.cmdChooseISO.UseVisualStyleBackColor = True
        '
        'lblDriveName
        '
        Me.lblDriveName.AutoSize = True
        Me.lblDriveName.Location = New System.Drawing.Point(12, 70)
        Me.lblDriveName.Name = "lblDriveName"
        Me.lblDriveName.Size = New System.Drawing.Size(44, 13)
        Me.lblDriveName.TabIndex = 3
        Me.lblDriveName.Text = "Burn &to:"
        '
        'cboBurnTo
        '
        Me.cboBurnTo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboBurnTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBurnTo.FormattingEnabled = True
        Me.cboBurnTo.Location = New System.Drawing.Point(97, 67)
        Me.cboBurnTo.Name = "cboBurnTo"
        Me.cboBurnTo.Size = New System.Drawing.Size(336, 21)
        Me.cboBurnTo.TabIndex = 4
        '
        'fraBurnOptions
        '
        Me.fraBurnOptions.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fraBurnOptions.Controls.Add(Me.pnlCDOptions)
        Me.fraBurnOptions.Controls.Add(Me.pnlChooseOption)
        Me.fraBurnOptions.Controls.Add(Me.pnlDVDOptions)
        Me.fraBurnOptions.Location = New System.Drawing.Point(15, 118)
        Me.fraBurnOptions.Name = "fraBurnOptions"
        Me.fraBurnOptions.Size = New System.Drawing.Size(447, 100)
        Me.fraBurnOptions.TabIndex = 7
        Me.fraBurnOptions.TabStop = False
        Me.fraBurnOptions.Text = "Burn Options"
        '
        'pnlCDOptions
        '
        Me.pnlCDOptions.Controls.Add(Me.chkCDSession)
        Me.pnlCDOptions.Controls.Add(Me.chkCDErase)
        Me.pnlCDOptions.Location = New System.Drawing.Point(6, 19)
        Me.pnlCDOptions.Name = "pnlCDOptions"
        Me.pnlCDOptions.Size = New System.Drawing.Size(430, 75)
        Me.pnlCDOptions.TabIndex = 10
        '
        'chkCDSession
        '
        Me.chkCDSession.AutoSize = True
        Me.chkCDSession.Location = New System.Drawing.Point(14, 35)
        Me.chkCDSession.Name = "chkCDSession"
        Me.chkCDSession.Size = New System.Drawing.Size(175, 17)
        Me.chkCDSession.TabIndex = 12
        Me.chkCDSession.Text = "Burn in ""session at once"" mode"
        Me.chkCDSession.UseVisualStyleBackColor = True
        '
        'chkCDErase
        '
        Me.chkCDErase.Location = New System.Drawing.Point(14, 12)
        Me.chkCDErase.Name = "chkCDErase"
        Me.chkCDErase.Size = New System.Drawing.Size(232, 17)
        Me.chkCDErase.TabIndex = 11
        Me.chkCDErase.Text = "Erase before burning ISO image"
        Me.chkCDErase.UseVisualStyleBackColor = True
        '
        'pnlChooseOption
        '
        Me.pnlChooseOption.Controls.Add(Me.lblChooseOption)
        Me.pnlChooseOption.Location = New System.Drawing.Point(6, 19)
        Me.pnlChooseOption.Name = "pnlChooseOption"
        Me.pnlChooseOption.Size = New System.Drawing.Size(433, 75)
        Me.pnlChooseOption.TabIndex = 8
        '
        'lblChooseOption
        '
        Me.lblChooseOption.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblChooseOption.Location = New System.Drawing.Point(0, 0)
        Me.lblChooseOption.Name = "lblChooseOption"
        Me.lblChooseOption.Size = New System.Drawing.Size(433, 75)
        Me.lblChooseOption.TabIndex = 9
        Me.lblChooseOption.Text = "Please select what format the ISO image is in - CD, or DVD"
        Me.lblChooseOption.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlDVDOptions
        '
        Me.pnlDVDOptions.Controls.Add(Me.chkDVDErase)
        Me.pnlDVDOptions.Location = New System.Drawing.Point(9, 19)
        Me.pnlDVDOptions.Name = "pnlDVDOptions"
        Me.pnlDVDOptions.Size = New System.Drawing.Size(427, 75)
        Me.pnlDVDOptions.TabIndex = 13
        '
        'chkDVDErase
        '
        Me.chkDVDErase.Location = New System.Drawing.Point(14, 12)
        Me.chkDVDErase.Name = "chkDVDErase"
        Me.chkDVDErase.Size = New System.Drawing.Size(232, 17)
        Me.chkDVDErase.TabIndex = 14
        Me.chkDVDErase.Text = "Erase before burning ISO image"
        Me.chkDVDErase.UseVisualStyleBackColor = True
        '
        'cmdBurn
        '
        Me.cmdBurn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdBurn.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdBurn.Location = New System.Drawing.Point(387, 226)
        Me.cmdBurn.Name = "cmdBurn"
        Me.cmdBurn.Size = New System.Drawing.Size(75, 23)
        Me.cmdBurn.TabIndex = 15
        Me.cmdBurn.Text = "&Burn"
        Me.cmdBurn.UseVisualStyleBackColor = True
        '
        'cboBurnAs
        '
        Me.cboBurnAs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboBurnAs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBurnAs.FormattingEnabled = True
        Me.cboBurnAs.Items.AddRange(New Object() {"CD", "DVD"})
        Me.cboBurnAs.Location = New System.Drawing.Point(97, 94)
        Me.cboBurnAs.Name = "cboBurnAs"
        Me.cboBurnAs.Size = New System.Drawing.Size(336, 21)
        Me.cboBurnAs.TabIndex = 6
        '
        'lblBurnAs
        '
        Me.lblBurnAs.AutoSize = True
        Me.lblBurnAs.Location = New System.Drawing.Point(12, 97)
        Me.lblBurnAs.Name = "lblBurnAs"
        Me.lblBurnAs.Size = New System.Drawing.Size(46, 13)
        Me.lblBurnAs.TabIndex = 5
        Me.lblBurnAs.Text = "Burn &as:"
        '
        'mnuMainMenu
        '
        Me.mnuMainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.mnuMainMenu.Location = New System.Drawing.Point(0, 0)
        Me.mnuMainMenu.Name = "mnuMainMenu"
        Me.mnuMainMenu.Size = New System.Drawing.Size(474, 24)
        Me.mnuMainMenu.TabIndex = 18
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(92, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WebsiteToolStripMenuItem, Me.ToolStripMenuItem2, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'WebsiteToolStripMenuItem
        '
        Me.WebsiteToolStripMenuItem.Name = "WebsiteToolStripMenuItem"
        Me.WebsiteToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.WebsiteToolStripMenuItem.Text = "&Website..."
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(122, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.AboutToolStripMenuItem.Text = "&About..."
        '
        'skinEngine1
        '
        Me.skinEngine1.SerialNumber = "YOUR_IRISSKIN_SERIAL_NUMBER"
        Me.skinEngine1.SkinFile = "C:\ExternalProjects\isoburn_src_1_0_10\isoburn\Vista2_color4.ssk"
        Me.skinEngine1.SkinStreamMain = CType(resources.GetObject("skinEngine1.SkinStreamMain"), System.IO.Stream)
        '
        'frmMain
        '
        Me.AcceptButton = Me.cmdBurn
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(474, 260)
        Me.Controls.Add(Me.lblBurnAs)
        Me.Controls.Add(Me.cboBurnAs)
        Me.Controls.Add(Me.cmdBurn)
        Me.Controls.Add(Me.fraBurnOptions)
        Me.Controls.Add(Me.cboBurnTo)
        Me.Controls.Add(Me.lblDriveName)
        Me.Controls.Add(Me.cmdChooseISO)
        Me.Controls.Add(Me.txtISOImageFile)
        Me.Controls.Add(Me.lblISOImageFile)
        Me.Controls.Add(Me.mnuMainMenu)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.mnuMainMenu
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(480, 285)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "OneClick CD/DVD Burner"
        Me.fraBurnOptions.ResumeLayout(False)
        Me.pnlCDOptions.ResumeLayout(False)
        Me.pnlCDOptions.PerformLayout()
        Me.pnlChooseOption.ResumeLayout(False)
        Me.pnlDVDOptions.ResumeLayout(False)
        Me.mnuMainMenu.ResumeLayout(False)
        Me.mnuMainMenu.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblISOImageFile As System.Windows.Forms.Label
    Friend WithEvents txtISOImageFile As System.Windows.Forms.TextBox
    Friend WithEvents cmdChooseISO As System.Windows.Forms.Button
    Friend WithEvents lblDriveName As System.Windows.Forms.Label
    Friend WithEvents cboBurnTo As System.Windows.Forms.ComboBox
    Friend WithEvents fraBurnOptions As System.Windows.Forms.GroupBox
    Friend WithEvents cmdBurn As System.Windows.Forms.Button
    Friend WithEvents cboBurnAs As System.Windows.Forms.ComboBox
    Friend WithEvents lblBurnAs As System.Windows.Forms.Label
    Friend WithEvents pnlCDOptions As System.Windows.Forms.Panel
    Friend WithEvents chkCDSession As System.Windows.Forms.CheckBox
    Friend WithEvents chkCDErase As System.Windows.Forms.CheckBox
    Friend WithEvents pnlDVDOptions As System.Windows.Forms.Panel
    Friend WithEvents chkDVDErase As System.Windows.Forms.CheckBox
    Friend WithEvents pnlChooseOption As System.Windows.Forms.Panel
    Friend WithEvents lblChooseOption As System.Windows.Forms.Label
    Friend WithEvents mnuMainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WebsiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents skinEngine1 As Sunisoft.IrisSkin.SkinEngine

End Class
