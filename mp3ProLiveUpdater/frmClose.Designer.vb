Partial Class frmClose
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnYes As m.p3_Pro_Live_Updater.RoundButton
    Friend WithEvents btnNo As m.p3_Pro_Live_Updater.RoundButton
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnYes = New m.p3_Pro_Live_Updater.RoundButton
        Me.btnNo = New m.p3_Pro_Live_Updater.RoundButton
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(240, 48)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Live Update is not complete, are you sure you want to exit?"
        '
        'btnYes
        '
        Me.btnYes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnYes.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnYes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnYes.Disabled_BackColor = System.Drawing.SystemColors.Control
        Me.btnYes.Disabled_ForeColor = System.Drawing.SystemColors.GrayText
        Me.btnYes.Disabled_LineColor = System.Drawing.SystemColors.Control
        Me.btnYes.Down_BackColor1 = System.Drawing.Color.LightGray
        Me.btnYes.Down_BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnYes.Down_ForeColor = System.Drawing.Color.Gray
        Me.btnYes.Down_LineColor = System.Drawing.Color.Gray
        Me.btnYes.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnYes.Location = New System.Drawing.Point(100, 92)
        Me.btnYes.Name = "btnYes"
        Me.btnYes.Over_BackColor1 = System.Drawing.Color.White
        Me.btnYes.Over_BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnYes.Over_ForeColor = System.Drawing.Color.Gray
        Me.btnYes.Over_LineColor = System.Drawing.Color.Gray
        Me.btnYes.Size = New System.Drawing.Size(72, 28)
        Me.btnYes.TabIndex = 11
        Me.btnYes.Text = "Yes"
        Me.btnYes.Up_BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnYes.Up_ForeColor = System.Drawing.Color.Gray
        Me.btnYes.Up_LineColor = System.Drawing.Color.Silver
        '
        'btnNo
        '
        Me.btnNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnNo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNo.Disabled_BackColor = System.Drawing.SystemColors.Control
        Me.btnNo.Disabled_ForeColor = System.Drawing.SystemColors.GrayText
        Me.btnNo.Disabled_LineColor = System.Drawing.SystemColors.Control
        Me.btnNo.Down_BackColor1 = System.Drawing.Color.LightGray
        Me.btnNo.Down_BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnNo.Down_ForeColor = System.Drawing.Color.Gray
        Me.btnNo.Down_LineColor = System.Drawing.Color.Gray
        Me.btnNo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNo.Location = New System.Drawing.Point(180, 92)
        Me.btnNo.Name = "btnNo"
        Me.btnNo.Over_BackColor1 = System.Drawing.Color.White
        Me.btnNo.Over_BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnNo.Over_ForeColor = System.Drawing.Color.Gray
        Me.btnNo.Over_LineColor = System.Drawing.Color.Gray
        Me.btnNo.Size = New System.Drawing.Size(72, 28)
        Me.btnNo.TabIndex = 12
        Me.btnNo.Text = "No"
        Me.btnNo.Up_BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnNo.Up_ForeColor = System.Drawing.Color.Gray
        Me.btnNo.Up_LineColor = System.Drawing.Color.Silver
        '
        'frmClose
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(264, 132)
        Me.Controls.Add(Me.btnNo)
        Me.Controls.Add(Me.btnYes)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmClose"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmClose"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
