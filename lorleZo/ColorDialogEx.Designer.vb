<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
  Partial Class ColorDialogEx
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.mniOk = New System.Windows.Forms.MenuItem()
        Me.mniCancel = New System.Windows.Forms.MenuItem()
        Me.pnlAllColors = New System.Windows.Forms.TextBox()
        Me.pbAllColors = New System.Windows.Forms.PictureBox()
        Me.tbRed = New System.Windows.Forms.TrackBar()
        Me.tbGreen = New System.Windows.Forms.TrackBar()
        Me.tbBlue = New System.Windows.Forms.TrackBar()
        Me.txtColor = New System.Windows.Forms.TextBox()
        Me.pbBack = New System.Windows.Forms.PictureBox()
        Me.txtRed = New System.Windows.Forms.TextBox()
        Me.txtGreen = New System.Windows.Forms.TextBox()
        Me.txtBlue = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.mniOk)
        Me.mainMenu1.MenuItems.Add(Me.mniCancel)
        '
        'mniOk
        '
        Me.mniOk.Text = "Ok"
        '
        'mniCancel
        '
        Me.mniCancel.Text = "Cancel"
        '
        'pnlAllColors
        '
        Me.pnlAllColors.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlAllColors.BackColor = System.Drawing.Color.White
        Me.pnlAllColors.Enabled = False
        Me.pnlAllColors.Location = New System.Drawing.Point(29, 8)
        Me.pnlAllColors.Multiline = True
        Me.pnlAllColors.Name = "pnlAllColors"
        Me.pnlAllColors.ReadOnly = True
        Me.pnlAllColors.Size = New System.Drawing.Size(182, 162)
        Me.pnlAllColors.TabIndex = 0
        '
        'pbAllColors
        '
        Me.pbAllColors.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbAllColors.Location = New System.Drawing.Point(30, 9)
        Me.pbAllColors.Name = "pbAllColors"
        Me.pbAllColors.Size = New System.Drawing.Size(180, 160)
        Me.pbAllColors.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'tbRed
        '
        Me.tbRed.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tbRed.BackColor = System.Drawing.Color.Red
        Me.tbRed.Location = New System.Drawing.Point(13, 172)
        Me.tbRed.Maximum = 255
        Me.tbRed.Name = "tbRed"
        Me.tbRed.Size = New System.Drawing.Size(100, 26)
        Me.tbRed.TabIndex = 1
        Me.tbRed.TickFrequency = 0
        Me.tbRed.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'tbGreen
        '
        Me.tbGreen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tbGreen.BackColor = System.Drawing.Color.Green
        Me.tbGreen.Location = New System.Drawing.Point(13, 200)
        Me.tbGreen.Maximum = 255
        Me.tbGreen.Name = "tbGreen"
        Me.tbGreen.Size = New System.Drawing.Size(100, 26)
        Me.tbGreen.TabIndex = 2
        Me.tbGreen.TickFrequency = 0
        Me.tbGreen.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'tbBlue
        '
        Me.tbBlue.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tbBlue.BackColor = System.Drawing.Color.Blue
        Me.tbBlue.Location = New System.Drawing.Point(13, 228)
        Me.tbBlue.Maximum = 255
        Me.tbBlue.Name = "tbBlue"
        Me.tbBlue.Size = New System.Drawing.Size(100, 26)
        Me.tbBlue.TabIndex = 3
        Me.tbBlue.TickFrequency = 0
        Me.tbBlue.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'txtColor
        '
        Me.txtColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtColor.BackColor = System.Drawing.Color.Black
        Me.txtColor.Enabled = False
        Me.txtColor.Location = New System.Drawing.Point(167, 186)
        Me.txtColor.Multiline = True
        Me.txtColor.Name = "txtColor"
        Me.txtColor.ReadOnly = True
        Me.txtColor.Size = New System.Drawing.Size(59, 55)
        Me.txtColor.TabIndex = 4
        '
        'pbBack
        '
        Me.pbBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbBack.Location = New System.Drawing.Point(0, 0)
        Me.pbBack.Name = "pbBack"
        Me.pbBack.Size = New System.Drawing.Size(240, 268)
        Me.pbBack.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'txtRed
        '
        Me.txtRed.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRed.Location = New System.Drawing.Point(119, 175)
        Me.txtRed.Name = "txtRed"
        Me.txtRed.Size = New System.Drawing.Size(42, 21)
        Me.txtRed.TabIndex = 7
        '
        'txtGreen
        '
        Me.txtGreen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGreen.Location = New System.Drawing.Point(119, 203)
        Me.txtGreen.Name = "txtGreen"
        Me.txtGreen.Size = New System.Drawing.Size(42, 21)
        Me.txtGreen.TabIndex = 8
        '
        'txtBlue
        '
        Me.txtBlue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBlue.Location = New System.Drawing.Point(119, 231)
        Me.txtBlue.Name = "txtBlue"
        Me.txtBlue.Size = New System.Drawing.Size(42, 21)
        Me.txtBlue.TabIndex = 9
        '
        'ColorDialogEx
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.txtBlue)
        Me.Controls.Add(Me.txtGreen)
        Me.Controls.Add(Me.txtRed)
        Me.Controls.Add(Me.txtColor)
        Me.Controls.Add(Me.tbBlue)
        Me.Controls.Add(Me.tbGreen)
        Me.Controls.Add(Me.tbRed)
        Me.Controls.Add(Me.pbAllColors)
        Me.Controls.Add(Me.pnlAllColors)
        Me.Controls.Add(Me.pbBack)
        Me.Menu = Me.mainMenu1
        Me.Name = "ColorDialogEx"
        Me.Text = "Choose color..."
        Me.ResumeLayout(False)

    End Sub
    Private mainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents mniOk As System.Windows.Forms.MenuItem
    Friend WithEvents mniCancel As System.Windows.Forms.MenuItem
    Friend WithEvents pnlAllColors As System.Windows.Forms.TextBox
    Friend WithEvents pbAllColors As System.Windows.Forms.PictureBox
    Friend WithEvents tbRed As System.Windows.Forms.TrackBar
    Friend WithEvents tbGreen As System.Windows.Forms.TrackBar
    Friend WithEvents tbBlue As System.Windows.Forms.TrackBar
    Friend WithEvents txtColor As System.Windows.Forms.TextBox
    Friend WithEvents pbBack As System.Windows.Forms.PictureBox
    Friend WithEvents txtRed As System.Windows.Forms.TextBox
    Friend WithEvents txtGreen As System.Windows.Forms.TextBox
    Friend WithEvents txtBlue As System.Windows.Forms.TextBox
End Class
