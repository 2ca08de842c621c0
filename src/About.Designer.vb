Partial Class About
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意事項: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.llDonate = New System.Windows.Forms.LinkLabel()
        Me.llWinExt = New System.Windows.Forms.LinkLabel()
        Me.pbCompLogo = New System.Windows.Forms.PictureBox()
        Me.lMember = New System.Windows.Forms.Label()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.lCopyright = New System.Windows.Forms.Label()
        Me.VersionLabel = New System.Windows.Forms.Label()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.pbProdLogo = New System.Windows.Forms.PictureBox()
        Me.HintToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainPanel.SuspendLayout()
        CType(Me.pbCompLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbProdLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainPanel
        '
        Me.MainPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MainPanel.Controls.Add(Me.llDonate)
        Me.MainPanel.Controls.Add(Me.llWinExt)
        Me.MainPanel.Controls.Add(Me.pbCompLogo)
        Me.MainPanel.Controls.Add(Me.lMember)
        Me.MainPanel.Controls.Add(Me.OkButton)
        Me.MainPanel.Controls.Add(Me.lCopyright)
        Me.MainPanel.Controls.Add(Me.VersionLabel)
        Me.MainPanel.Controls.Add(Me.TitleLabel)
        Me.MainPanel.Controls.Add(Me.pbProdLogo)
        Me.MainPanel.Location = New System.Drawing.Point(9, 9)
        Me.MainPanel.Name = "p"
        Me.MainPanel.Size = New System.Drawing.Size(636, 174)
        Me.MainPanel.TabIndex = 2
        '
        'llDonate
        '
        Me.llDonate.AccessibleDescription = "donate"
        Me.llDonate.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.llDonate.AutoSize = True
        Me.llDonate.Font = New System.Drawing.Font("Segoe UI", 15.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.llDonate.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.llDonate.Location = New System.Drawing.Point(137, 143)
        Me.llDonate.Name = "llDonate"
        Me.llDonate.Size = New System.Drawing.Size(277, 21)
        Me.llDonate.TabIndex = 16
        Me.llDonate.TabStop = True
        Me.llDonate.Text = "# Donate to this 100% free software! #"
        Me.llDonate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.llDonate.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        '
        'llWinExt
        '
        Me.llWinExt.AccessibleDescription = "we_all_features"
        Me.llWinExt.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.llWinExt.AutoSize = True
        Me.llWinExt.Font = New System.Drawing.Font("Segoe UI", 15.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.llWinExt.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.llWinExt.Location = New System.Drawing.Point(137, 113)
        Me.llWinExt.Name = "llWinExt"
        Me.llWinExt.Size = New System.Drawing.Size(230, 21)
        Me.llWinExt.TabIndex = 15
        Me.llWinExt.TabStop = True
        Me.llWinExt.Text = "# Know all features of WinExt! #"
        Me.llWinExt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.llWinExt.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        '
        'pbCompLogo
        '
        Me.pbCompLogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbCompLogo.Image = Global.My.Resources.Resources.tsslogo
        Me.pbCompLogo.Location = New System.Drawing.Point(475, 2)
        Me.pbCompLogo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pbCompLogo.Name = "pbCompLogo"
        Me.pbCompLogo.Size = New System.Drawing.Size(132, 60)
        Me.pbCompLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbCompLogo.TabIndex = 10
        Me.pbCompLogo.TabStop = False
        Me.HintToolTip.SetToolTip(Me.pbCompLogo, "Visits our homepage.")
        '
        'lMember
        '
        Me.lMember.AutoSize = True
        Me.lMember.Location = New System.Drawing.Point(137, 41)
        Me.lMember.Name = "lMember"
        Me.lMember.Size = New System.Drawing.Size(285, 15)
        Me.lMember.TabIndex = 11
        Me.lMember.Text = "Member of ZaldaNor Software Personal/Home Solution"
        '
        'OkButton
        '
        Me.OkButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.OkButton.Location = New System.Drawing.Point(414, 1000)
        Me.OkButton.Name = "bOK"
        Me.OkButton.Size = New System.Drawing.Size(57, 27)
        Me.OkButton.TabIndex = 8
        Me.OkButton.Text = "OK"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'lCopyright
        '
        Me.lCopyright.AutoSize = True
        Me.lCopyright.Location = New System.Drawing.Point(137, 89)
        Me.lCopyright.Name = "lCopyright"
        Me.lCopyright.Size = New System.Drawing.Size(69, 15)
        Me.lCopyright.TabIndex = 5
        Me.lCopyright.Text = "Copyright..."
        '
        'VersionLabel
        '
        Me.VersionLabel.AutoSize = True
        Me.VersionLabel.Location = New System.Drawing.Point(137, 65)
        Me.VersionLabel.Name = "lVer"
        Me.VersionLabel.Size = New System.Drawing.Size(55, 15)
        Me.VersionLabel.TabIndex = 4
        Me.VersionLabel.Text = "Version..."
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Font = New System.Drawing.Font("Segoe UI", 16.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.TitleLabel.Location = New System.Drawing.Point(137, 9)
        Me.TitleLabel.Name = "lEFN"
        Me.TitleLabel.Size = New System.Drawing.Size(184, 23)
        Me.TitleLabel.TabIndex = 3
        Me.TitleLabel.Text = "WinExt Bulk Renamer"
        '
        'pbProdLogo
        '
        Me.pbProdLogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbProdLogo.Image = Global.My.Resources.Resources.logo128
        Me.pbProdLogo.Location = New System.Drawing.Point(0, 0)
        Me.pbProdLogo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pbProdLogo.Name = "pbProdLogo"
        Me.pbProdLogo.Size = New System.Drawing.Size(128, 128)
        Me.pbProdLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbProdLogo.TabIndex = 0
        Me.pbProdLogo.TabStop = False
        Me.HintToolTip.SetToolTip(Me.pbProdLogo, "Visits product homepage.")
        '
        'HintToolTip
        '
        Me.HintToolTip.IsBalloon = True
        '
        'About
        '
        Me.AcceptButton = Me.OkButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.CancelButton = Me.OkButton
        Me.ClientSize = New System.Drawing.Size(654, 192)
        Me.Controls.Add(Me.MainPanel)
        Me.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "About"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About WinExt Bulk Renamer"
        Me.MainPanel.ResumeLayout(False)
        Me.MainPanel.PerformLayout()
        CType(Me.pbCompLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbProdLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pbProdLogo As PictureBox
    Friend WithEvents MainPanel As Panel
    Friend WithEvents TitleLabel As Label
    Friend WithEvents VersionLabel As Label
    Friend WithEvents lCopyright As Label
    Friend WithEvents OkButton As Button
    Friend WithEvents HintToolTip As ToolTip
    Friend WithEvents pbCompLogo As PictureBox
    Friend WithEvents lMember As Label
    Friend WithEvents llDonate As LinkLabel
    Friend WithEvents llWinExt As LinkLabel
End Class
