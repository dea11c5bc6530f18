<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OpenFileDialogEx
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OpenFileDialogEx))
        Me.mnMenu = New System.Windows.Forms.MainMenu()
        Me.mniUp = New System.Windows.Forms.MenuItem()
        Me.mniCancel = New System.Windows.Forms.MenuItem()
        Me.FileSystemIcons = New System.Windows.Forms.ImageList()
        Me.fileListView = New System.Windows.Forms.ListView()
        Me.ctxMenu = New System.Windows.Forms.ContextMenu()
        Me.mniOpen = New System.Windows.Forms.MenuItem()
        Me.FullDir = New System.Windows.Forms.TextBox()
        Me.PathSelectorComboBox = New System.Windows.Forms.ComboBox()
        Me.pbBack = New System.Windows.Forms.PictureBox()
        Me.SuspendLayout()
        '
        'mnMenu
        '
        Me.mnMenu.MenuItems.Add(Me.mniUp)
        Me.mnMenu.MenuItems.Add(Me.mniCancel)
        '
        'mniUp
        '
        Me.mniUp.Text = "Up"
        '
        'mniCancel
        '
        Me.mniCancel.Text = "Cancel"
        '
        'FileSystemIcons
        '
        Me.FileSystemIcons.ImageSize = New System.Drawing.Size(64, 64)
        Me.FileSystemIcons.Images.Clear()
        Me.FileSystemIcons.Images.Add(CType(resources.GetObject("FileIcon"), System.Drawing.Image))
        Me.FileSystemIcons.Images.Add(CType(resources.GetObject("FolderIcon"), System.Drawing.Image))
        Me.FileSystemIcons.Images.Add(CType(resources.GetObject("StorageCardIcon"), System.Drawing.Image))
        Me.FileSystemIcons.Images.Add(CType(resources.GetObject("BackIcon"), System.Drawing.Image))
        '
        'fileListView
        '
        Me.fileListView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.fileListView.ContextMenu = Me.ctxMenu
        Me.fileListView.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.fileListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.fileListView.LargeImageList = Me.FileSystemIcons
        Me.fileListView.Location = New System.Drawing.Point(11, 32)
        Me.fileListView.Name = "fileListView"
        Me.fileListView.Size = New System.Drawing.Size(221, 201)
        Me.fileListView.SmallImageList = Me.FileSystemIcons
        Me.fileListView.TabIndex = 1
        Me.fileListView.View = System.Windows.Forms.View.SmallIcon
        '
        'ctxMenu
        '
        Me.ctxMenu.MenuItems.Add(Me.mniOpen)
        '
        'mniOpen
        '
        Me.mniOpen.Text = "Open"
        '
        'FullDir
        '
        Me.FullDir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.FullDir.BackColor = System.Drawing.Color.White
        Me.FullDir.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FullDir.Enabled = False
        Me.FullDir.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.FullDir.ForeColor = System.Drawing.Color.Black
        Me.FullDir.Location = New System.Drawing.Point(11, 234)
        Me.FullDir.Name = "FullDir"
        Me.FullDir.ReadOnly = True
        Me.FullDir.Size = New System.Drawing.Size(221, 23)
        Me.FullDir.TabIndex = 2
        '
        'PathSelectorComboBox
        '
        Me.PathSelectorComboBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PathSelectorComboBox.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.PathSelectorComboBox.Location = New System.Drawing.Point(11, 10)
        Me.PathSelectorComboBox.Name = "PathSelectorComboBox"
        Me.PathSelectorComboBox.Size = New System.Drawing.Size(221, 27)
        Me.PathSelectorComboBox.TabIndex = 0
        '
        'pbBack
        '
        Me.pbBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbBack.Location = New System.Drawing.Point(0, 0)
        Me.pbBack.Name = "pbBack"
        Me.pbBack.Size = New System.Drawing.Size(240, 268)
        Me.pbBack.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'OpenFileDialogEx
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.fileListView)
        Me.Controls.Add(Me.FullDir)
        Me.Controls.Add(Me.PathSelectorComboBox)
        Me.Controls.Add(Me.pbBack)
        Me.Menu = Me.mnMenu
        Me.Name = "OpenFileDialogEx"
        Me.Text = "Search file..."
        Me.ResumeLayout(False)

    End Sub

    Private mnMenu As System.Windows.Forms.MainMenu
    Friend WithEvents FileSystemIcons As System.Windows.Forms.ImageList
    Friend WithEvents mniUp As System.Windows.Forms.MenuItem
    Friend WithEvents mniCancel As System.Windows.Forms.MenuItem
    Private WithEvents fileListView As System.Windows.Forms.ListView
    Private WithEvents FullDir As System.Windows.Forms.TextBox
    Private WithEvents PathSelectorComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents pbBack As System.Windows.Forms.PictureBox
    Friend WithEvents ctxMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents mniOpen As System.Windows.Forms.MenuItem
End Class
