<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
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
      Me.components = New System.ComponentModel.Container
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
      Me.tt = New System.Windows.Forms.ToolTip(Me.components)
      Me.lEFN = New System.Windows.Forms.Label
      Me.bAll = New System.Windows.Forms.Button
      Me.bUp = New System.Windows.Forms.Button
      Me.bInvert = New System.Windows.Forms.Button
      Me.bAdd = New System.Windows.Forms.Button
      Me.bRemove = New System.Windows.Forms.Button
      Me.bClear = New System.Windows.Forms.Button
      Me.lLang = New System.Windows.Forms.Label
      Me.lCompLogo = New System.Windows.Forms.Label
      Me.lLogo = New System.Windows.Forms.Label
      Me.lProgress = New System.Windows.Forms.Label
      Me.pBanner = New System.Windows.Forms.Panel
      Me.lVer = New System.Windows.Forms.Label
      Me.pBottom = New System.Windows.Forms.Panel
      Me.lDonate = New System.Windows.Forms.Label
      Me.lWinExt = New System.Windows.Forms.Label
      Me.lNews = New System.Windows.Forms.Label
      Me.lFB = New System.Windows.Forms.Label
      Me.lTwitter = New System.Windows.Forms.Label
      Me.lMenu = New System.Windows.Forms.Label
      Me.cmsLangs = New System.Windows.Forms.ContextMenuStrip(Me.components)
      Me.ilTV = New System.Windows.Forms.ImageList(Me.components)
      Me.scLeft = New System.Windows.Forms.SplitContainer
      Me.tv = New System.Windows.Forms.TreeView
      Me.scRight = New System.Windows.Forms.SplitContainer
      Me.bPath = New System.Windows.Forms.Button
      Me.bPro = New System.Windows.Forms.Button
      Me.bRun = New System.Windows.Forms.Button
      Me.bFind = New System.Windows.Forms.Button
      Me.lCurrentPath = New System.Windows.Forms.Label
      Me.tlvSource = New TSSFL.UIControl.TListView
      Me.chSName = New System.Windows.Forms.ColumnHeader
      Me.chSSize = New System.Windows.Forms.ColumnHeader
      Me.chSType = New System.Windows.Forms.ColumnHeader
      Me.chSModified = New System.Windows.Forms.ColumnHeader
      Me.chSCreated = New System.Windows.Forms.ColumnHeader
      Me.cmsSource = New System.Windows.Forms.ContextMenuStrip(Me.components)
      Me.tsmiUp = New System.Windows.Forms.ToolStripMenuItem
      Me.tsmiAll = New System.Windows.Forms.ToolStripMenuItem
      Me.tsmiInvert = New System.Windows.Forms.ToolStripMenuItem
      Me.tsmiFind = New System.Windows.Forms.ToolStripMenuItem
      Me.tsmiPath = New System.Windows.Forms.ToolStripMenuItem
      Me.tsmiRun = New System.Windows.Forms.ToolStripMenuItem
      Me.tsmiPro = New System.Windows.Forms.ToolStripMenuItem
      Me.ilSource = New System.Windows.Forms.ImageList(Me.components)
      Me.tlvTarget = New TSSFL.UIControl.TListView
      Me.chTFullPath = New System.Windows.Forms.ColumnHeader
      Me.cmsTarget = New System.Windows.Forms.ContextMenuStrip(Me.components)
      Me.tsmiAdd = New System.Windows.Forms.ToolStripMenuItem
      Me.tsmiRemove = New System.Windows.Forms.ToolStripMenuItem
      Me.tsmiCls = New System.Windows.Forms.ToolStripMenuItem
      Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
      Me.tsmiRename = New System.Windows.Forms.ToolStripMenuItem
      Me.ilTarget = New System.Windows.Forms.ImageList(Me.components)
      Me.bRename = New System.Windows.Forms.Button
      Me.cmsHelp = New System.Windows.Forms.ContextMenuStrip(Me.components)
      Me.tsmiHelp = New System.Windows.Forms.ToolStripMenuItem
      Me.tsmiNew = New System.Windows.Forms.ToolStripMenuItem
      Me.tsmiSupport = New System.Windows.Forms.ToolStripMenuItem
      Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
      Me.tsmiHome = New System.Windows.Forms.ToolStripMenuItem
      Me.tsmiFree = New System.Windows.Forms.ToolStripMenuItem
      Me.tsmiCHome = New System.Windows.Forms.ToolStripMenuItem
      Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
      Me.tsmiTrans = New System.Windows.Forms.ToolStripMenuItem
      Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
      Me.tsmiRecommend = New System.Windows.Forms.ToolStripMenuItem
      Me.tsmiCheckVersion = New System.Windows.Forms.ToolStripMenuItem
      Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
      Me.tsmiAbout = New System.Windows.Forms.ToolStripMenuItem
      Me.tNews = New System.Windows.Forms.Timer(Me.components)
      Me.pBanner.SuspendLayout()
      Me.pBottom.SuspendLayout()
      Me.scLeft.Panel1.SuspendLayout()
      Me.scLeft.Panel2.SuspendLayout()
      Me.scLeft.SuspendLayout()
      Me.scRight.Panel1.SuspendLayout()
      Me.scRight.Panel2.SuspendLayout()
      Me.scRight.SuspendLayout()
      Me.cmsSource.SuspendLayout()
      Me.cmsTarget.SuspendLayout()
      Me.cmsHelp.SuspendLayout()
      Me.SuspendLayout()
      'tt
      Me.tt.IsBalloon = True
      'lEFN
      Me.lEFN.AccessibleName = "prod_home"
      Me.lEFN.AutoSize = True
      Me.lEFN.Cursor = System.Windows.Forms.Cursors.Hand
      Me.lEFN.Font = New System.Drawing.Font("Segoe UI", 19.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
      Me.lEFN.ForeColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(254, Byte), Integer))
      Me.lEFN.Location = New System.Drawing.Point(110, 9)
      Me.lEFN.Name = "lEFN"
      Me.lEFN.Size = New System.Drawing.Size(205, 25)
      Me.lEFN.TabIndex = 0
      Me.lEFN.Text = "WinExt Bulk Renamer"
      Me.tt.SetToolTip(Me.lEFN, "Product Homepage")
      'bAll
      Me.bAll.AccessibleDescription = ""
      Me.bAll.AccessibleName = "check_all"
      Me.bAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(168, Byte), Integer))
      Me.bAll.FlatAppearance.BorderSize = 0
      Me.bAll.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(146, Byte), Integer))
      Me.bAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
      Me.bAll.ForeColor = System.Drawing.Color.White
      Me.bAll.Image = Global.My.Resources.Resources.checkall32
      Me.bAll.Location = New System.Drawing.Point(51, 9)
      Me.bAll.Name = "bAll"
      Me.bAll.Size = New System.Drawing.Size(33, 33)
      Me.bAll.TabIndex = 2
      Me.tt.SetToolTip(Me.bAll, "Checks all.")
      Me.bAll.UseVisualStyleBackColor = False
      'bUp
      Me.bUp.AccessibleDescription = ""
      Me.bUp.AccessibleName = "up_level"
      Me.bUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(168, Byte), Integer))
      Me.bUp.FlatAppearance.BorderSize = 0
      Me.bUp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(146, Byte), Integer))
      Me.bUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
      Me.bUp.ForeColor = System.Drawing.Color.White
      Me.bUp.Image = Global.My.Resources.Resources.up32
      Me.bUp.Location = New System.Drawing.Point(9, 9)
      Me.bUp.Name = "bUp"
      Me.bUp.Size = New System.Drawing.Size(33, 33)
      Me.bUp.TabIndex = 1
      Me.tt.SetToolTip(Me.bUp, "Ups one level.")
      Me.bUp.UseVisualStyleBackColor = False
      'bInvert
      Me.bInvert.AccessibleDescription = ""
      Me.bInvert.AccessibleName = "insert_tip"
      Me.bInvert.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(168, Byte), Integer))
      Me.bInvert.FlatAppearance.BorderSize = 0
      Me.bInvert.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(146, Byte), Integer))
      Me.bInvert.FlatStyle = System.Windows.Forms.FlatStyle.Flat
      Me.bInvert.ForeColor = System.Drawing.Color.White
      Me.bInvert.Image = Global.My.Resources.Resources.invert32_2
      Me.bInvert.Location = New System.Drawing.Point(93, 9)
      Me.bInvert.Name = "bInvert"
      Me.bInvert.Size = New System.Drawing.Size(33, 33)
      Me.bInvert.TabIndex = 3
      Me.tt.SetToolTip(Me.bInvert, "Inverts checks.")
      Me.bInvert.UseVisualStyleBackColor = False
      'bAdd
      Me.bAdd.AccessibleDescription = ""
      Me.bAdd.AccessibleName = "add_res"
      Me.bAdd.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(168, Byte), Integer))
      Me.bAdd.FlatAppearance.BorderSize = 0
      Me.bAdd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(146, Byte), Integer))
      Me.bAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
      Me.bAdd.ForeColor = System.Drawing.Color.White
      Me.bAdd.Image = Global.My.Resources.Resources.add32
      Me.bAdd.Location = New System.Drawing.Point(9, 9)
      Me.bAdd.Name = "bAdd"
      Me.bAdd.Size = New System.Drawing.Size(33, 33)
      Me.bAdd.TabIndex = 10
      Me.tt.SetToolTip(Me.bAdd, "Adds resource manually.")
      Me.bAdd.UseVisualStyleBackColor = False
      'bRemove
      Me.bRemove.AccessibleDescription = ""
      Me.bRemove.AccessibleName = "remove_res"
      Me.bRemove.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(168, Byte), Integer))
      Me.bRemove.FlatAppearance.BorderSize = 0
      Me.bRemove.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(146, Byte), Integer))
      Me.bRemove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
      Me.bRemove.ForeColor = System.Drawing.Color.White
      Me.bRemove.Image = Global.My.Resources.Resources.remove32
      Me.bRemove.Location = New System.Drawing.Point(51, 9)
      Me.bRemove.Name = "bRemove"
      Me.bRemove.Size = New System.Drawing.Size(33, 33)
      Me.bRemove.TabIndex = 11
      Me.tt.SetToolTip(Me.bRemove, "Removes selected resources.")
      Me.bRemove.UseVisualStyleBackColor = False
      'bClear
      Me.bClear.AccessibleDescription = ""
      Me.bClear.AccessibleName = "cls_list"
      Me.bClear.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(168, Byte), Integer))
      Me.bClear.FlatAppearance.BorderSize = 0
      Me.bClear.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(146, Byte), Integer))
      Me.bClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
      Me.bClear.ForeColor = System.Drawing.Color.White
      Me.bClear.Image = Global.My.Resources.Resources.clear32
      Me.bClear.Location = New System.Drawing.Point(93, 9)
      Me.bClear.Name = "bClear"
      Me.bClear.Size = New System.Drawing.Size(33, 33)
      Me.bClear.TabIndex = 12
      Me.tt.SetToolTip(Me.bClear, "Clears the following list.")
      Me.bClear.UseVisualStyleBackColor = False
      'lLang
      Me.lLang.AccessibleName = "select_lang"
      Me.lLang.FlatStyle = System.Windows.Forms.FlatStyle.Flat
      Me.lLang.ForeColor = System.Drawing.Color.White
      Me.lLang.Image = Global.My.Resources.Resources.lang32
      Me.lLang.Location = New System.Drawing.Point(704, 9)
      Me.lLang.Name = "lLang"
      Me.lLang.Size = New System.Drawing.Size(32, 32)
      Me.lLang.TabIndex = 170
      Me.lLang.TextAlign = System.Drawing.ContentAlignment.MiddleRight
      Me.tt.SetToolTip(Me.lLang, "Language")
      'lCompLogo
      Me.lCompLogo.AccessibleName = "comp_home"
      Me.lCompLogo.Cursor = System.Windows.Forms.Cursors.Hand
      Me.lCompLogo.Image = Global.My.Resources.Resources.tsslogo
      Me.lCompLogo.Location = New System.Drawing.Point(627, 2)
      Me.lCompLogo.Name = "lCompLogo"
      Me.lCompLogo.Size = New System.Drawing.Size(132, 60)
      Me.lCompLogo.TabIndex = 150
      Me.tt.SetToolTip(Me.lCompLogo, "Product Homepage")
      'lLogo
      Me.lLogo.AccessibleName = "prod_home"
      Me.lLogo.Cursor = System.Windows.Forms.Cursors.Hand
      Me.lLogo.Image = Global.My.Resources.Resources.logo64
      Me.lLogo.Location = New System.Drawing.Point(26, 0)
      Me.lLogo.Name = "lLogo"
      Me.lLogo.Size = New System.Drawing.Size(64, 64)
      Me.lLogo.TabIndex = 1
      Me.tt.SetToolTip(Me.lLogo, "Product Homepage")
      'lProgress
      Me.lProgress.AutoSize = True
      Me.lProgress.BackColor = System.Drawing.Color.Maroon
      Me.lProgress.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
      Me.lProgress.Font = New System.Drawing.Font("Segoe UI", 26.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
      Me.lProgress.ForeColor = System.Drawing.Color.Lime
      Me.lProgress.Location = New System.Drawing.Point(362, 6000)
      Me.lProgress.Name = "lProgress"
      Me.lProgress.Size = New System.Drawing.Size(269, 39)
      Me.lProgress.TabIndex = 143
      Me.lProgress.Text = "Testing, please wait..."
      Me.lProgress.Visible = False
      'pBanner
      Me.pBanner.BackColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
      Me.pBanner.Controls.Add(Me.lCompLogo)
      Me.pBanner.Controls.Add(Me.lLogo)
      Me.pBanner.Controls.Add(Me.lEFN)
      Me.pBanner.Controls.Add(Me.lVer)
      Me.pBanner.Location = New System.Drawing.Point(-1, -1)
      Me.pBanner.Name = "pBanner"
      Me.pBanner.Size = New System.Drawing.Size(10000, 64)
      Me.pBanner.TabIndex = 145
      'lVer
      Me.lVer.AutoSize = True
      Me.lVer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(182, Byte), Integer), CType(CType(182, Byte), Integer))
      Me.lVer.Location = New System.Drawing.Point(113, 40)
      Me.lVer.Name = "lVer"
      Me.lVer.Size = New System.Drawing.Size(123, 15)
      Me.lVer.TabIndex = 149
      Me.lVer.Text = "Version 1.0 (Build 001)"
      'pBottom
      Me.pBottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
      Me.pBottom.Controls.Add(Me.lDonate)
      Me.pBottom.Controls.Add(Me.lWinExt)
      Me.pBottom.Controls.Add(Me.lNews)
      Me.pBottom.Controls.Add(Me.lFB)
      Me.pBottom.Controls.Add(Me.lTwitter)
      Me.pBottom.Controls.Add(Me.lMenu)
      Me.pBottom.Controls.Add(Me.lLang)
      Me.pBottom.Location = New System.Drawing.Point(-1, 605)
      Me.pBottom.Name = "pBottom"
      Me.pBottom.Size = New System.Drawing.Size(10110, 50)
      Me.pBottom.TabIndex = 149
      'lDonate
      Me.lDonate.AccessibleDescription = "donate"
      Me.lDonate.AutoSize = True
      Me.lDonate.Cursor = System.Windows.Forms.Cursors.Hand
      Me.lDonate.Font = New System.Drawing.Font("Segoe UI", 15.9!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Pixel)
      Me.lDonate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
      Me.lDonate.Location = New System.Drawing.Point(205, 27)
      Me.lDonate.Name = "lDonate"
      Me.lDonate.Size = New System.Drawing.Size(277, 21)
      Me.lDonate.TabIndex = 173
      Me.lDonate.Tag = ""
      Me.lDonate.Text = "# Donate to this 100% free software! #"
      Me.lDonate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      'lWinExt
      Me.lWinExt.AccessibleDescription = "we_all_features"
      Me.lWinExt.AutoSize = True
      Me.lWinExt.Cursor = System.Windows.Forms.Cursors.Hand
      Me.lWinExt.Font = New System.Drawing.Font("Segoe UI", 15.9!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Pixel)
      Me.lWinExt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
      Me.lWinExt.Location = New System.Drawing.Point(205, 3)
      Me.lWinExt.Name = "lWinExt"
      Me.lWinExt.Size = New System.Drawing.Size(230, 21)
      Me.lWinExt.TabIndex = 172
      Me.lWinExt.Tag = ""
      Me.lWinExt.Text = "# Know all features of WinExt! #"
      Me.lWinExt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      'lNews
      Me.lNews.AutoSize = True
      Me.lNews.Cursor = System.Windows.Forms.Cursors.Hand
      Me.lNews.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Pixel)
      Me.lNews.ForeColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(240, Byte), Integer))
      Me.lNews.Location = New System.Drawing.Point(9, 18)
      Me.lNews.Name = "lNews"
      Me.lNews.Size = New System.Drawing.Size(134, 15)
      Me.lNews.TabIndex = 171
      Me.lNews.Tag = ""
      Me.lNews.Text = "New version found: v3.0"
      Me.lNews.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      Me.lNews.Visible = False
      'lFB
      Me.lFB.AccessibleName = "facebook_menu"
      Me.lFB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
      Me.lFB.ForeColor = System.Drawing.Color.White
      Me.lFB.Image = Global.My.Resources.Resources.facebook32
      Me.lFB.Location = New System.Drawing.Point(543, 9)
      Me.lFB.Name = "lFB"
      Me.lFB.Size = New System.Drawing.Size(32, 32)
      Me.lFB.TabIndex = 170
      Me.lFB.TextAlign = System.Drawing.ContentAlignment.MiddleRight
      'lTwitter
      Me.lTwitter.AccessibleName = "twitter_menu"
      Me.lTwitter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
      Me.lTwitter.ForeColor = System.Drawing.Color.White
      Me.lTwitter.Image = Global.My.Resources.Resources.twitter_32
      Me.lTwitter.Location = New System.Drawing.Point(584, 9)
      Me.lTwitter.Name = "lTwitter"
      Me.lTwitter.Size = New System.Drawing.Size(32, 32)
      Me.lTwitter.TabIndex = 170
      Me.lTwitter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
      'lMenu
      Me.lMenu.AccessibleName = "more"
      Me.lMenu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
      Me.lMenu.ForeColor = System.Drawing.Color.White
      Me.lMenu.Image = Global.My.Resources.Resources.menu32
      Me.lMenu.Location = New System.Drawing.Point(739, 9)
      Me.lMenu.Name = "lMenu"
      Me.lMenu.Size = New System.Drawing.Size(32, 32)
      Me.lMenu.TabIndex = 170
      Me.lMenu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
      'cmsLangs
      Me.cmsLangs.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
      Me.cmsLangs.Name = "cms"
      Me.cmsLangs.Size = New System.Drawing.Size(61, 4)
      'ilTV
      Me.ilTV.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
      Me.ilTV.ImageSize = New System.Drawing.Size(20, 16)
      Me.ilTV.TransparentColor = System.Drawing.Color.Transparent
      'scLeft
      Me.scLeft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      Me.scLeft.Location = New System.Drawing.Point(0, 64)
      Me.scLeft.Name = "scLeft"
      'scLeft.Panel1
      Me.scLeft.Panel1.Controls.Add(Me.tv)
      Me.scLeft.Panel1MinSize = 180
      'scLeft.Panel2
      Me.scLeft.Panel2.Controls.Add(Me.scRight)
      Me.scLeft.Size = New System.Drawing.Size(675, 486)
      Me.scLeft.SplitterDistance = 180
      Me.scLeft.TabIndex = 175
      'tv
      Me.tv.AccessibleDescription = ""
      Me.tv.BackColor = System.Drawing.Color.White
      Me.tv.BorderStyle = System.Windows.Forms.BorderStyle.None
      Me.tv.Dock = System.Windows.Forms.DockStyle.Fill
      Me.tv.HideSelection = False
      Me.tv.ImageIndex = 0
      Me.tv.ImageList = Me.ilTV
      Me.tv.Location = New System.Drawing.Point(0, 0)
      Me.tv.Name = "tv"
      Me.tv.SelectedImageIndex = 0
      Me.tv.Size = New System.Drawing.Size(178, 484)
      Me.tv.TabIndex = 0
      'scRight
      Me.scRight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      Me.scRight.Dock = System.Windows.Forms.DockStyle.Fill
      Me.scRight.Location = New System.Drawing.Point(0, 0)
      Me.scRight.Name = "scRight"
      Me.scRight.Orientation = System.Windows.Forms.Orientation.Horizontal
      'scRight.Panel1
      Me.scRight.Panel1.Controls.Add(Me.bPath)
      Me.scRight.Panel1.Controls.Add(Me.bPro)
      Me.scRight.Panel1.Controls.Add(Me.bRun)
      Me.scRight.Panel1.Controls.Add(Me.bFind)
      Me.scRight.Panel1.Controls.Add(Me.bAll)
      Me.scRight.Panel1.Controls.Add(Me.bUp)
      Me.scRight.Panel1.Controls.Add(Me.lCurrentPath)
      Me.scRight.Panel1.Controls.Add(Me.tlvSource)
      Me.scRight.Panel1.Controls.Add(Me.bInvert)
      Me.scRight.Panel1MinSize = 150
      'scRight.Panel2
      Me.scRight.Panel2.Controls.Add(Me.tlvTarget)
      Me.scRight.Panel2.Controls.Add(Me.bAdd)
      Me.scRight.Panel2.Controls.Add(Me.bRemove)
      Me.scRight.Panel2.Controls.Add(Me.bRename)
      Me.scRight.Panel2.Controls.Add(Me.bClear)
      Me.scRight.Panel2MinSize = 150
      Me.scRight.Size = New System.Drawing.Size(491, 486)
      Me.scRight.SplitterDistance = 219
      Me.scRight.TabIndex = 175
      'bPath
      Me.bPath.AccessibleDescription = ""
      Me.bPath.AccessibleName = "path_items"
      Me.bPath.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(168, Byte), Integer))
      Me.bPath.FlatAppearance.BorderSize = 0
      Me.bPath.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(146, Byte), Integer))
      Me.bPath.FlatStyle = System.Windows.Forms.FlatStyle.Flat
      Me.bPath.ForeColor = System.Drawing.Color.White
      Me.bPath.Image = Global.My.Resources.Resources.path32
      Me.bPath.Location = New System.Drawing.Point(177, 9)
      Me.bPath.Name = "bPath"
      Me.bPath.Size = New System.Drawing.Size(33, 33)
      Me.bPath.TabIndex = 5
      Me.bPath.UseVisualStyleBackColor = False
      'bPro
      Me.bPro.AccessibleDescription = ""
      Me.bPro.AccessibleName = "pro_tip"
      Me.bPro.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(168, Byte), Integer))
      Me.bPro.FlatAppearance.BorderSize = 0
      Me.bPro.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(146, Byte), Integer))
      Me.bPro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
      Me.bPro.ForeColor = System.Drawing.Color.White
      Me.bPro.Image = Global.My.Resources.Resources.properties32_2
      Me.bPro.Location = New System.Drawing.Point(261, 9)
      Me.bPro.Name = "bPro"
      Me.bPro.Size = New System.Drawing.Size(33, 33)
      Me.bPro.TabIndex = 7
      Me.bPro.UseVisualStyleBackColor = False
      'bRun
      Me.bRun.AccessibleDescription = ""
      Me.bRun.AccessibleName = "run_tip3"
      Me.bRun.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(168, Byte), Integer))
      Me.bRun.FlatAppearance.BorderSize = 0
      Me.bRun.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(146, Byte), Integer))
      Me.bRun.FlatStyle = System.Windows.Forms.FlatStyle.Flat
      Me.bRun.ForeColor = System.Drawing.Color.White
      Me.bRun.Image = Global.My.Resources.Resources.run32_2
      Me.bRun.Location = New System.Drawing.Point(219, 9)
      Me.bRun.Name = "bRun"
      Me.bRun.Size = New System.Drawing.Size(33, 33)
      Me.bRun.TabIndex = 6
      Me.bRun.UseVisualStyleBackColor = False
      'bFind
      Me.bFind.AccessibleDescription = ""
      Me.bFind.AccessibleName = "find_tip6"
      Me.bFind.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(168, Byte), Integer))
      Me.bFind.FlatAppearance.BorderSize = 0
      Me.bFind.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(146, Byte), Integer))
      Me.bFind.FlatStyle = System.Windows.Forms.FlatStyle.Flat
      Me.bFind.ForeColor = System.Drawing.Color.White
      Me.bFind.Image = Global.My.Resources.Resources.find32_2
      Me.bFind.Location = New System.Drawing.Point(135, 9)
      Me.bFind.Name = "bFind"
      Me.bFind.Size = New System.Drawing.Size(33, 33)
      Me.bFind.TabIndex = 4
      Me.bFind.UseVisualStyleBackColor = False
      'lCurrentPath
      Me.lCurrentPath.AutoSize = True
      Me.lCurrentPath.Location = New System.Drawing.Point(303, 18)
      Me.lCurrentPath.Name = "lCurrentPath"
      Me.lCurrentPath.Size = New System.Drawing.Size(77, 15)
      Me.lCurrentPath.TabIndex = 8
      Me.lCurrentPath.Text = "Current path:"
      'tlvSource
      Me.tlvSource.AllowColumnReorder = True
      Me.tlvSource.BackColor = System.Drawing.Color.White
      Me.tlvSource.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      Me.tlvSource.CheckBoxes = True
      Me.tlvSource.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chSName, Me.chSSize, Me.chSType, Me.chSModified, Me.chSCreated})
      Me.tlvSource.ContextMenuStrip = Me.cmsSource
      Me.tlvSource.FullRowSelect = True
      Me.tlvSource.GridLines = True
      Me.tlvSource.HideSelection = False
      Me.tlvSource.Location = New System.Drawing.Point(-1, 51)
      Me.tlvSource.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
      Me.tlvSource.Name = "tlvSource"
      Me.tlvSource.ShowItemToolTips = True
      Me.tlvSource.Size = New System.Drawing.Size(315, 107)
      Me.tlvSource.SmallImageList = Me.ilSource
      Me.tlvSource.TabIndex = 9
      Me.tlvSource.UseCompatibleStateImageBehavior = False
      Me.tlvSource.View = System.Windows.Forms.View.Details
      'chSName
      Me.chSName.Name = "chSName"
      Me.chSName.Tag = "170"
      Me.chSName.Text = "Name"
      Me.chSName.Width = 170
      'chSSize
      Me.chSSize.Name = "chSSize"
      Me.chSSize.Tag = "60"
      Me.chSSize.Text = "Size"
      Me.chSSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
      'chSType
      Me.chSType.Name = "chSType"
      Me.chSType.Tag = "140"
      Me.chSType.Text = "Type"
      Me.chSType.Width = 140
      'chSModified
      Me.chSModified.Name = "chSModified"
      Me.chSModified.Tag = "133"
      Me.chSModified.Text = "Date Modified"
      Me.chSModified.Width = 130
      'chSCreated
      Me.chSCreated.Name = "chSCreated"
      Me.chSCreated.Tag = "133"
      Me.chSCreated.Text = "Date Created"
      Me.chSCreated.Width = 130
      'cmsSource
      Me.cmsSource.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
      Me.cmsSource.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiUp, Me.tsmiAll, Me.tsmiInvert, Me.tsmiFind, Me.tsmiPath, Me.tsmiRun, Me.tsmiPro})
      Me.cmsSource.Name = "cms"
      Me.cmsSource.Size = New System.Drawing.Size(220, 270)
      'tsmiUp
      Me.tsmiUp.AccessibleDescription = "up_level_text"
      Me.tsmiUp.Image = Global.My.Resources.Resources.up32_2
      Me.tsmiUp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
      Me.tsmiUp.Name = "tsmiUp"
      Me.tsmiUp.ShortcutKeyDisplayString = "Alt+Up"
      Me.tsmiUp.Size = New System.Drawing.Size(219, 38)
      Me.tsmiUp.Text = "Up one level"
      'tsmiAll
      Me.tsmiAll.AccessibleDescription = "check_all1"
      Me.tsmiAll.Image = Global.My.Resources.Resources.checkall32_2
      Me.tsmiAll.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
      Me.tsmiAll.Name = "tsmiAll"
      Me.tsmiAll.ShortcutKeyDisplayString = "Ctrl+A"
      Me.tsmiAll.Size = New System.Drawing.Size(219, 38)
      Me.tsmiAll.Text = "Check all"
      'tsmiInvert
      Me.tsmiInvert.AccessibleDescription = "invert_menu"
      Me.tsmiInvert.Image = Global.My.Resources.Resources.invert32_3
      Me.tsmiInvert.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
      Me.tsmiInvert.Name = "tsmiInvert"
      Me.tsmiInvert.ShortcutKeyDisplayString = "Ctrl+I"
      Me.tsmiInvert.Size = New System.Drawing.Size(219, 38)
      Me.tsmiInvert.Text = "Invert checks"
      'tsmiFind
      Me.tsmiFind.AccessibleDescription = "check_finding"
      Me.tsmiFind.Image = Global.My.Resources.Resources.find32_3
      Me.tsmiFind.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
      Me.tsmiFind.Name = "tsmiFind"
      Me.tsmiFind.ShortcutKeyDisplayString = "F3"
      Me.tsmiFind.Size = New System.Drawing.Size(219, 38)
      Me.tsmiFind.Text = "Check by finding"
      'tsmiPath
      Me.tsmiPath.AccessibleDescription = "fpath"
      Me.tsmiPath.Image = Global.My.Resources.Resources.path32_3
      Me.tsmiPath.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
      Me.tsmiPath.Name = "tsmiPath"
      Me.tsmiPath.ShortcutKeyDisplayString = "F4"
      Me.tsmiPath.Size = New System.Drawing.Size(219, 38)
      Me.tsmiPath.Text = "Copy full path"
      'tsmiRun
      Me.tsmiRun.AccessibleDescription = "open"
      Me.tsmiRun.Image = Global.My.Resources.Resources.run32_3
      Me.tsmiRun.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
      Me.tsmiRun.Name = "tsmiRun"
      Me.tsmiRun.ShortcutKeyDisplayString = "Double-click"
      Me.tsmiRun.Size = New System.Drawing.Size(219, 38)
      Me.tsmiRun.Text = "Run/Open"
      'tsmiPro
      Me.tsmiPro.AccessibleDescription = "pro1"
      Me.tsmiPro.Image = Global.My.Resources.Resources.properties32_3
      Me.tsmiPro.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
      Me.tsmiPro.Name = "tsmiPro"
      Me.tsmiPro.ShortcutKeyDisplayString = "Alt+Enter"
      Me.tsmiPro.Size = New System.Drawing.Size(219, 38)
      Me.tsmiPro.Text = "Properties..."
      'ilSource
      Me.ilSource.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
      Me.ilSource.ImageSize = New System.Drawing.Size(16, 16)
      Me.ilSource.TransparentColor = System.Drawing.Color.Transparent
      'tlvTarget
      Me.tlvTarget.AllowColumnReorder = True
      Me.tlvTarget.BackColor = System.Drawing.Color.White
      Me.tlvTarget.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
      Me.tlvTarget.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chTFullPath})
      Me.tlvTarget.ContextMenuStrip = Me.cmsTarget
      Me.tlvTarget.FullRowSelect = True
      Me.tlvTarget.GridLines = True
      Me.tlvTarget.HideSelection = False
      Me.tlvTarget.Location = New System.Drawing.Point(-1, 51)
      Me.tlvTarget.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
      Me.tlvTarget.Name = "tlvTarget"
      Me.tlvTarget.ShowItemToolTips = True
      Me.tlvTarget.Size = New System.Drawing.Size(518, 136)
      Me.tlvTarget.SmallImageList = Me.ilTarget
      Me.tlvTarget.TabIndex = 20
      Me.tlvTarget.UseCompatibleStateImageBehavior = False
      Me.tlvTarget.View = System.Windows.Forms.View.Details
      'chTFullPath
      Me.chTFullPath.Name = "chTFullPath"
      Me.chTFullPath.Tag = "170"
      Me.chTFullPath.Text = "Target: the resources to be operated"
      Me.chTFullPath.Width = 495
      'cmsTarget
      Me.cmsTarget.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
      Me.cmsTarget.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdd, Me.tsmiRemove, Me.tsmiCls, Me.ToolStripSeparator1, Me.tsmiRename})
      Me.cmsTarget.Name = "cms"
      Me.cmsTarget.Size = New System.Drawing.Size(274, 162)
      'tsmiAdd
      Me.tsmiAdd.AccessibleDescription = "add_res_menu"
      Me.tsmiAdd.Image = Global.My.Resources.Resources.add32_2
      Me.tsmiAdd.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
      Me.tsmiAdd.Name = "tsmiAdd"
      Me.tsmiAdd.ShortcutKeyDisplayString = ""
      Me.tsmiAdd.Size = New System.Drawing.Size(273, 38)
      Me.tsmiAdd.Text = "Add resource manually"
      'tsmiRemove
      Me.tsmiRemove.AccessibleDescription = "remove_res_menu"
      Me.tsmiRemove.Image = Global.My.Resources.Resources.remove32_2
      Me.tsmiRemove.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
      Me.tsmiRemove.Name = "tsmiRemove"
      Me.tsmiRemove.ShortcutKeyDisplayString = "Ctrl+R"
      Me.tsmiRemove.Size = New System.Drawing.Size(273, 38)
      Me.tsmiRemove.Text = "Remove selected resources"
      'tsmiCls
      Me.tsmiCls.AccessibleDescription = "cls_target"
      Me.tsmiCls.Image = Global.My.Resources.Resources.clear32_2
      Me.tsmiCls.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
      Me.tsmiCls.Name = "tsmiCls"
      Me.tsmiCls.ShortcutKeyDisplayString = "Ctrl+L"
      Me.tsmiCls.Size = New System.Drawing.Size(273, 38)
      Me.tsmiCls.Text = "Clear target list"
      'ToolStripSeparator1
      Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
      Me.ToolStripSeparator1.Size = New System.Drawing.Size(270, 6)
      'tsmiRename
      Me.tsmiRename.AccessibleDescription = "rename2"
      Me.tsmiRename.Image = Global.My.Resources.Resources.rename32_2
      Me.tsmiRename.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
      Me.tsmiRename.Name = "tsmiRename"
      Me.tsmiRename.ShortcutKeyDisplayString = "F2"
      Me.tsmiRename.Size = New System.Drawing.Size(273, 38)
      Me.tsmiRename.Text = "Rename…"
      'ilTarget
      Me.ilTarget.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
      Me.ilTarget.ImageSize = New System.Drawing.Size(16, 16)
      Me.ilTarget.TransparentColor = System.Drawing.Color.Transparent
      'bRename
      Me.bRename.AccessibleDescription = ""
      Me.bRename.AccessibleName = "rename_target"
      Me.bRename.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(168, Byte), Integer))
      Me.bRename.FlatAppearance.BorderSize = 0
      Me.bRename.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(146, Byte), Integer))
      Me.bRename.FlatStyle = System.Windows.Forms.FlatStyle.Flat
      Me.bRename.ForeColor = System.Drawing.Color.White
      Me.bRename.Image = Global.My.Resources.Resources.rename32
      Me.bRename.Location = New System.Drawing.Point(135, 9)
      Me.bRename.Name = "bRename"
      Me.bRename.Size = New System.Drawing.Size(33, 33)
      Me.bRename.TabIndex = 17
      Me.bRename.UseVisualStyleBackColor = False
      'cmsHelp
      Me.cmsHelp.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
      Me.cmsHelp.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiHelp, Me.tsmiNew, Me.tsmiSupport, Me.ToolStripSeparator3, Me.tsmiHome, Me.tsmiFree, Me.tsmiCHome, Me.ToolStripSeparator6, Me.tsmiTrans, Me.ToolStripSeparator7, Me.tsmiRecommend, Me.tsmiCheckVersion, Me.ToolStripSeparator5, Me.tsmiAbout})
      Me.cmsHelp.Name = "cms"
      Me.cmsHelp.Size = New System.Drawing.Size(211, 248)
      'tsmiHelp
      Me.tsmiHelp.AccessibleDescription = "online_help"
      Me.tsmiHelp.Name = "tsmiHelp"
      Me.tsmiHelp.ShortcutKeyDisplayString = "F1"
      Me.tsmiHelp.Size = New System.Drawing.Size(210, 22)
      Me.tsmiHelp.Text = "Online help"
      'tsmiNew
      Me.tsmiNew.AccessibleDescription = "update_his"
      Me.tsmiNew.Name = "tsmiNew"
      Me.tsmiNew.Size = New System.Drawing.Size(210, 22)
      Me.tsmiNew.Text = "Update history"
      'tsmiSupport
      Me.tsmiSupport.AccessibleDescription = "support"
      Me.tsmiSupport.Name = "tsmiSupport"
      Me.tsmiSupport.Size = New System.Drawing.Size(210, 22)
      Me.tsmiSupport.Text = "Request support"
      'ToolStripSeparator3
      Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
      Me.ToolStripSeparator3.Size = New System.Drawing.Size(207, 6)
      'tsmiHome
      Me.tsmiHome.AccessibleDescription = "prod_home"
      Me.tsmiHome.Name = "tsmiHome"
      Me.tsmiHome.Size = New System.Drawing.Size(210, 22)
      Me.tsmiHome.Text = "Product homepage"
      'tsmiFree
      Me.tsmiFree.AccessibleDescription = "all_free"
      Me.tsmiFree.Name = "tsmiFree"
      Me.tsmiFree.Size = New System.Drawing.Size(210, 22)
      Me.tsmiFree.Text = "View all our freeware"
      'tsmiCHome
      Me.tsmiCHome.AccessibleDescription = "comp_home"
      Me.tsmiCHome.Name = "tsmiCHome"
      Me.tsmiCHome.Size = New System.Drawing.Size(210, 22)
      Me.tsmiCHome.Text = "Company Homepage"
      'ToolStripSeparator6
      Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
      Me.ToolStripSeparator6.Size = New System.Drawing.Size(207, 6)
      'tsmiTrans
      Me.tsmiTrans.AccessibleDescription = "translate"
      Me.tsmiTrans.Name = "tsmiTrans"
      Me.tsmiTrans.Size = New System.Drawing.Size(210, 22)
      Me.tsmiTrans.Text = "Help us translate it"
      'ToolStripSeparator7
      Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
      Me.ToolStripSeparator7.Size = New System.Drawing.Size(207, 6)
      'tsmiRecommend
      Me.tsmiRecommend.AccessibleDescription = "recommend_menu"
      Me.tsmiRecommend.Name = "tsmiRecommend"
      Me.tsmiRecommend.Size = New System.Drawing.Size(210, 22)
      Me.tsmiRecommend.Text = "Recommend to Friends"
      'tsmiCheckVersion
      Me.tsmiCheckVersion.AccessibleDescription = "check_new"
      Me.tsmiCheckVersion.Name = "tsmiCheckVersion"
      Me.tsmiCheckVersion.Size = New System.Drawing.Size(210, 22)
      Me.tsmiCheckVersion.Text = "Check Latest Version"
      'ToolStripSeparator5
      Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
      Me.ToolStripSeparator5.Size = New System.Drawing.Size(207, 6)
      'tsmiAbout
      Me.tsmiAbout.Name = "tsmiAbout"
      Me.tsmiAbout.Size = New System.Drawing.Size(210, 22)
      Me.tsmiAbout.Text = "About Date Time Counter"
      'tNews
      Me.tNews.Enabled = True
      Me.tNews.Interval = 9000
      'Main
      Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
      Me.ClientSize = New System.Drawing.Size(899, 655)
      Me.Controls.Add(Me.scLeft)
      Me.Controls.Add(Me.pBottom)
      Me.Controls.Add(Me.pBanner)
      Me.Controls.Add(Me.lProgress)
      Me.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
      Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
      Me.KeyPreview = True
      Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
      Me.MinimumSize = New System.Drawing.Size(778, 693)
      Me.Name = "Main"
      Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
      Me.Text = "WinExt Bulk Renamer"
      Me.pBanner.ResumeLayout(False)
      Me.pBanner.PerformLayout()
      Me.pBottom.ResumeLayout(False)
      Me.pBottom.PerformLayout()
      Me.scLeft.Panel1.ResumeLayout(False)
      Me.scLeft.Panel2.ResumeLayout(False)
      Me.scLeft.ResumeLayout(False)
      Me.scRight.Panel1.ResumeLayout(False)
      Me.scRight.Panel1.PerformLayout()
      Me.scRight.Panel2.ResumeLayout(False)
      Me.scRight.ResumeLayout(False)
      Me.cmsSource.ResumeLayout(False)
      Me.cmsTarget.ResumeLayout(False)
      Me.cmsHelp.ResumeLayout(False)
      Me.ResumeLayout(False)
      Me.PerformLayout()

   End Sub
   Friend WithEvents tt As System.Windows.Forms.ToolTip
   Friend WithEvents lProgress As System.Windows.Forms.Label
   Friend WithEvents pBanner As System.Windows.Forms.Panel
   Friend WithEvents lEFN As System.Windows.Forms.Label
   Friend WithEvents lLogo As System.Windows.Forms.Label
   Friend WithEvents lVer As System.Windows.Forms.Label
   Friend WithEvents pBottom As System.Windows.Forms.Panel
   Friend WithEvents lLang As System.Windows.Forms.Label
   Friend WithEvents cmsLangs As System.Windows.Forms.ContextMenuStrip
   Friend WithEvents lCompLogo As System.Windows.Forms.Label
   Friend WithEvents ilTV As System.Windows.Forms.ImageList
   Friend WithEvents chTime As System.Windows.Forms.ColumnHeader
   Friend WithEvents chAction As System.Windows.Forms.ColumnHeader
   Friend WithEvents chResource As System.Windows.Forms.ColumnHeader
   Friend WithEvents chNewName As System.Windows.Forms.ColumnHeader
   Friend WithEvents tv As System.Windows.Forms.TreeView
   Friend WithEvents tlvSource As TSSFL.UIControl.TListView
   Friend WithEvents ilSource As System.Windows.Forms.ImageList
   Friend WithEvents chSName As System.Windows.Forms.ColumnHeader
   Friend WithEvents chSSize As System.Windows.Forms.ColumnHeader
   Friend WithEvents chSType As System.Windows.Forms.ColumnHeader
   Friend WithEvents chSModified As System.Windows.Forms.ColumnHeader
   Friend WithEvents chSCreated As System.Windows.Forms.ColumnHeader
   Friend WithEvents lCurrentPath As System.Windows.Forms.Label
   Friend WithEvents bUp As System.Windows.Forms.Button
   Friend WithEvents bAll As System.Windows.Forms.Button
   Friend WithEvents bInvert As System.Windows.Forms.Button
   Friend WithEvents tlvTarget As TSSFL.UIControl.TListView
   Friend WithEvents chTFullPath As System.Windows.Forms.ColumnHeader
   Friend WithEvents bClear As System.Windows.Forms.Button
   Friend WithEvents bAdd As System.Windows.Forms.Button
   Friend WithEvents bRemove As System.Windows.Forms.Button
   Friend WithEvents ilTarget As System.Windows.Forms.ImageList
   Friend WithEvents bRename As System.Windows.Forms.Button
   Friend WithEvents scLeft As System.Windows.Forms.SplitContainer
   Friend WithEvents scRight As System.Windows.Forms.SplitContainer
   Friend WithEvents bAMFind As System.Windows.Forms.Button
   Friend WithEvents bFind As System.Windows.Forms.Button
   Friend WithEvents bPath As System.Windows.Forms.Button
   Friend WithEvents bPro As System.Windows.Forms.Button
   Friend WithEvents bRun As System.Windows.Forms.Button
   Friend WithEvents cmsSource As System.Windows.Forms.ContextMenuStrip
   Friend WithEvents tsmiUp As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents tsmiPath As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents tsmiRun As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents tsmiPro As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents tsmiAll As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents tsmiInvert As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents tsmiFind As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents cmsTarget As System.Windows.Forms.ContextMenuStrip
   Friend WithEvents tsmiAdd As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents tsmiRemove As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents tsmiCls As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
   Friend WithEvents tsmiRename As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents lAMGoPro As System.Windows.Forms.Label
   Friend WithEvents lFB As System.Windows.Forms.Label
   Friend WithEvents lTwitter As System.Windows.Forms.Label
   Friend WithEvents lMenu As System.Windows.Forms.Label
   Friend WithEvents cmsHelp As System.Windows.Forms.ContextMenuStrip
   Friend WithEvents tsmiHelp As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents tsmiSupport As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
   Friend WithEvents tsmiHome As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents tsmiCHome As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
   Friend WithEvents tsmiTrans As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
   Friend WithEvents tsmiRecommend As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents tsmiCheckVersion As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
   Friend WithEvents tsmiAbout As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents tsmiFree As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents tsmiNew As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents tNews As System.Windows.Forms.Timer
   Friend WithEvents lNews As System.Windows.Forms.Label
   Friend WithEvents lWinExt As System.Windows.Forms.Label
   Friend WithEvents lDonate As System.Windows.Forms.Label
End Class
