Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Caption As System.Windows.Forms.Label
    Friend WithEvents btnCancel As RoundButton
    Friend WithEvents Dragger As System.Windows.Forms.Label
    Friend WithEvents btnNext As RoundButton
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblDesc As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents Progress1 As RoundProgress
    Friend WithEvents Progress2 As RoundProgress
    Friend WithEvents imgGlobe As System.Windows.Forms.PictureBox
    Friend WithEvents lblProgress As System.Windows.Forms.Label
    Friend WithEvents btnLaunch As RoundButton
    Friend WithEvents btnNotes As RoundButton
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.Caption = New System.Windows.Forms.Label()
        Me.btnCancel = New RoundButton()
        Me.Dragger = New System.Windows.Forms.Label()
        Me.btnNext = New RoundButton()
        Me.imgGlobe = New System.Windows.Forms.PictureBox()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblDesc = New System.Windows.Forms.Label()
        Me.Progress1 = New RoundProgress()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.lblProgress = New System.Windows.Forms.Label()
        Me.Progress2 = New RoundProgress()
        Me.btnLaunch = New RoundButton()
        Me.btnNotes = New RoundButton()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        'Caption
        '
        Me.Caption.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Caption.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Caption.Cursor = System.Windows.Forms.Cursors.Default
        Me.Caption.ForeColor = System.Drawing.Color.White
        Me.Caption.Location = New System.Drawing.Point(0, 0)
        Me.Caption.Name = "Caption"
        Me.Caption.Size = New System.Drawing.Size(388, 24)
        Me.Caption.TabIndex = 0
        Me.Caption.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancel.Disabled_BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnCancel.Disabled_ForeColor = System.Drawing.Color.Silver
        Me.btnCancel.Disabled_LineColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnCancel.Down_BackColor1 = System.Drawing.Color.LightGray
        Me.btnCancel.Down_BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnCancel.Down_ForeColor = System.Drawing.Color.Gray
        Me.btnCancel.Down_LineColor = System.Drawing.Color.Gray
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(280, 144)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Over_BackColor1 = System.Drawing.Color.White
        Me.btnCancel.Over_BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnCancel.Over_ForeColor = System.Drawing.Color.Gray
        Me.btnCancel.Over_LineColor = System.Drawing.Color.Gray
        Me.btnCancel.Size = New System.Drawing.Size(92, 28)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.Up_BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnCancel.Up_ForeColor = System.Drawing.Color.Gray
        Me.btnCancel.Up_LineColor = System.Drawing.Color.Silver
        '
        'Dragger
        '
        Me.Dragger.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Dragger.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Dragger.Cursor = System.Windows.Forms.Cursors.SizeNWSE
        Me.Dragger.Location = New System.Drawing.Point(371, 171)
        Me.Dragger.Name = "Dragger"
        Me.Dragger.Size = New System.Drawing.Size(16, 16)
        Me.Dragger.TabIndex = 3
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNext.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNext.Disabled_BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnNext.Disabled_ForeColor = System.Drawing.Color.Silver
        Me.btnNext.Disabled_LineColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnNext.Down_BackColor1 = System.Drawing.Color.LightGray
        Me.btnNext.Down_BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnNext.Down_ForeColor = System.Drawing.Color.Gray
        Me.btnNext.Down_LineColor = System.Drawing.Color.Gray
        Me.btnNext.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.Location = New System.Drawing.Point(180, 144)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Over_BackColor1 = System.Drawing.Color.White
        Me.btnNext.Over_BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnNext.Over_ForeColor = System.Drawing.Color.Gray
        Me.btnNext.Over_LineColor = System.Drawing.Color.Gray
        Me.btnNext.Size = New System.Drawing.Size(92, 28)
        Me.btnNext.TabIndex = 4
        Me.btnNext.Text = "Next >>"
        Me.btnNext.Up_BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnNext.Up_ForeColor = System.Drawing.Color.Gray
        Me.btnNext.Up_LineColor = System.Drawing.Color.Silver
        '
        'imgGlobe
        '
        Me.imgGlobe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.imgGlobe.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.imgGlobe.Image = CType(resources.GetObject("imgGlobe.Image"), System.Drawing.Image)
        Me.imgGlobe.Location = New System.Drawing.Point(4, 28)
        Me.imgGlobe.Name = "imgGlobe"
        Me.imgGlobe.Size = New System.Drawing.Size(380, 156)
        Me.imgGlobe.TabIndex = 6
        Me.imgGlobe.TabStop = False
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitle.ForeColor = System.Drawing.Color.Gray
        Me.lblTitle.Location = New System.Drawing.Point(20, 32)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(348, 16)
        Me.lblTitle.TabIndex = 7
        Me.lblTitle.Text = "Welcome to m.p3 Pro Live Update"
        '
        'lblDesc
        '
        Me.lblDesc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDesc.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesc.ForeColor = System.Drawing.Color.Black
        Me.lblDesc.Location = New System.Drawing.Point(20, 52)
        Me.lblDesc.Name = "lblDesc"
        Me.lblDesc.Size = New System.Drawing.Size(348, 32)
        Me.lblDesc.TabIndex = 8
        Me.lblDesc.Text = "Please be sure to exit m.p3 Professional Edition before updating. Click the Next " & _
            "button to continue."
        '
        'Progress1
        '
        Me.Progress1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Progress1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Progress1.BackColor1 = System.Drawing.Color.White
        Me.Progress1.BackColor2 = System.Drawing.Color.White
        Me.Progress1.BackColor3 = System.Drawing.Color.DarkGray
        Me.Progress1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Progress1.LineColor = System.Drawing.Color.Gray
        Me.Progress1.Location = New System.Drawing.Point(16, 112)
        Me.Progress1.Max = 3
        Me.Progress1.Name = "Progress1"
        Me.Progress1.Size = New System.Drawing.Size(356, 16)
        Me.Progress1.TabIndex = 9
        Me.Progress1.Value = 0
        '
        'lblStatus
        '
        Me.lblStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStatus.ForeColor = System.Drawing.Color.Gray
        Me.lblStatus.Location = New System.Drawing.Point(20, 92)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(348, 16)
        Me.lblStatus.TabIndex = 10
        Me.lblStatus.Text = "Ready"
        '
        'lblProgress
        '
        Me.lblProgress.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblProgress.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProgress.ForeColor = System.Drawing.Color.Black
        Me.lblProgress.Location = New System.Drawing.Point(20, 140)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(140, 16)
        Me.lblProgress.TabIndex = 13
        Me.lblProgress.Visible = False
        '
        'Progress2
        '
        Me.Progress2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Progress2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Progress2.BackColor1 = System.Drawing.Color.White
        Me.Progress2.BackColor2 = System.Drawing.Color.White
        Me.Progress2.BackColor3 = System.Drawing.Color.DarkGray
        Me.Progress2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Progress2.LineColor = System.Drawing.Color.Gray
        Me.Progress2.Location = New System.Drawing.Point(16, 160)
        Me.Progress2.Max = 100
        Me.Progress2.Name = "Progress2"
        Me.Progress2.Size = New System.Drawing.Size(148, 12)
        Me.Progress2.TabIndex = 12
        Me.Progress2.Value = 0
        Me.Progress2.Visible = False
        '
        'btnLaunch
        '
        Me.btnLaunch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnLaunch.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnLaunch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLaunch.Disabled_BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnLaunch.Disabled_ForeColor = System.Drawing.Color.Silver
        Me.btnLaunch.Disabled_LineColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnLaunch.Down_BackColor1 = System.Drawing.Color.LightGray
        Me.btnLaunch.Down_BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnLaunch.Down_ForeColor = System.Drawing.Color.Gray
        Me.btnLaunch.Down_LineColor = System.Drawing.Color.Gray
        Me.btnLaunch.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLaunch.Location = New System.Drawing.Point(148, 144)
        Me.btnLaunch.Name = "btnLaunch"
        Me.btnLaunch.Over_BackColor1 = System.Drawing.Color.White
        Me.btnLaunch.Over_BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnLaunch.Over_ForeColor = System.Drawing.Color.Gray
        Me.btnLaunch.Over_LineColor = System.Drawing.Color.Gray
        Me.btnLaunch.Size = New System.Drawing.Size(124, 28)
        Me.btnLaunch.TabIndex = 14
        Me.btnLaunch.Text = "Launch m.p3 Pro"
        Me.btnLaunch.Up_BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnLaunch.Up_ForeColor = System.Drawing.Color.Gray
        Me.btnLaunch.Up_LineColor = System.Drawing.Color.Silver
        Me.btnLaunch.Visible = False
        '
        'btnNotes
        '
        Me.btnNotes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNotes.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnNotes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNotes.Disabled_BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnNotes.Disabled_ForeColor = System.Drawing.Color.Silver
        Me.btnNotes.Disabled_LineColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnNotes.Down_BackColor1 = System.Drawing.Color.LightGray
        Me.btnNotes.Down_BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnNotes.Down_ForeColor = System.Drawing.Color.Gray
        Me.btnNotes.Down_LineColor = System.Drawing.Color.Gray
        Me.btnNotes.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNotes.Location = New System.Drawing.Point(16, 144)
        Me.btnNotes.Name = "btnNotes"
        Me.btnNotes.Over_BackColor1 = System.Drawing.Color.White
        Me.btnNotes.Over_BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnNotes.Over_ForeColor = System.Drawing.Color.Gray
        Me.btnNotes.Over_LineColor = System.Drawing.Color.Gray
        Me.btnNotes.Size = New System.Drawing.Size(124, 28)
        Me.btnNotes.TabIndex = 15
        Me.btnNotes.Text = "Release Notes"
        Me.btnNotes.Up_BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnNotes.Up_ForeColor = System.Drawing.Color.Gray
        Me.btnNotes.Up_LineColor = System.Drawing.Color.Silver
        Me.btnNotes.Visible = False
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(388, 188)
        Me.Controls.Add(Me.btnLaunch)
        Me.Controls.Add(Me.btnNotes)
        Me.Controls.Add(Me.lblProgress)
        Me.Controls.Add(Me.Progress2)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.Progress1)
        Me.Controls.Add(Me.lblDesc)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.Dragger)
        Me.Controls.Add(Me.Caption)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.imgGlobe)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(600, 188)
        Me.MinimumSize = New System.Drawing.Size(388, 188)
        Me.Name = "frmMain"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "m.p3 Pro Live Updater"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

End Class
