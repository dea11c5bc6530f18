' Implements a file-browsing dialog that lists one folder at a time and returns the chosen file's
' full path in FileName. currentPath holds the folder being shown. UpdateControls is the single
' refresh point: UpdateList fills the list view from currentPath, then UpdateSelector rebuilds the
' path combo box from it. The list, the combo box and the Up menu item all change currentPath and
' then call UpdateControls. The updating flag stops the combo box's own change event from starting
' a second refresh while the selector is being rebuilt.
Imports System.CodeDom, System.Diagnostics, System.IO, System.Xml.Serialization, System.ComponentModel, System.Windows.Forms

Public Class OpenFileDialogEx

    ''' <summary>
    ''' Each value is an index into the image list, so the order must match the images loaded there.
    ''' </summary>
    Private Enum FileSystemIcon
        File = 0
        Directory = 1
        StorageCard = 2
        Back = 3
    End Enum    ' FileSystemIcon

    ''' <summary>
    ''' Numbering starts at 1, so a kind of 0 means an item with no Tag, which is only the ".."
    ''' entry.
    ''' </summary>
    Private Enum FileSystemKind
        File = 1
        Directory = 2
        StorageCard = 3
    End Enum    ' FileSystemKind

    ''' <summary>
    ''' The root is just the separator, so a path with its last segment stripped that becomes empty
    ''' is turned back into this root by UpdateList.
    ''' </summary>
    Private Shared ReadOnly ROOT As String = System.IO.Path.DirectorySeparatorChar
    Private Const GOBACK As String = ".."
    ''' <summary>
    ''' A pseudo-entry always appended after the path segments in the combo box; choosing it jumps
    ''' to the Start Menu folder.
    ''' </summary>
    Private Const WindowsPrograms As String = "Windows Programs ->"

    Public currentPath As String = ROOT
    ''' <summary>
    ''' Set while UpdateControls runs, both to block re-entry and to make the combo box handler
    ''' ignore selection changes made by code.
    ''' </summary>
    Private updating As Boolean = False
    Private m_filter As String = String.Empty
    Private m_fileName As String = String.Empty

    Private DimScale As Single
    ''' <summary>
    ''' Rows for the current folder, keyed so that folders sort ahead of files; rebuilt on every
    ''' listing.
    ''' </summary>
    Private CollRows As SortedList(Of String, ListViewItem)


    ''' <summary>
    ''' Used as the search pattern for Directory.GetFiles; empty means "*.*".
    ''' </summary>
    Public Property Filter() As String
        Get
            Return m_filter
        End Get
        Set(ByVal Value As String)
            m_filter = Value
        End Set
    End Property    ' Filter

    ''' <summary>
    ''' Set to the full path when a file is activated, and cleared on Cancel.
    ''' </summary>
    Public Property FileName() As String
        Get
            Return m_fileName
        End Get
        Set(ByVal Value As String)
            m_fileName = Value
        End Set
    End Property    ' FileName

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        ' Scales icons to the client area. For example, a 240 by 320 client gives DimScale 480 /
        ' 240 = 2, so icons become 32 by 32.
        DimScale = 480 / MinValue(Me.ClientRectangle.Width, Me.ClientRectangle.Height)
        With FileSystemIcons
            .ImageSize = New Drawing.Size(CInt(64 / DimScale), CInt(64 / DimScale))
        End With
        pbBack.Image = My.Resources.BackTab
        UpdateControls()
    End Sub

    Private Sub fileListView_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles fileListView.ItemActivate
        Dim selectedName As String
        Dim listView As ListView = TryCast(sender, ListView)
        If (Not listView Is Nothing AndAlso listView.SelectedIndices.Count > 0) Then
            Dim item As ListViewItem = listView.Items(listView.SelectedIndices(0))
            selectedName = item.Text
            ' The ".." item has no Tag; converting Nothing gives 0, which sends it down the folder
            ' branch.
            Dim kind As FileSystemKind = Nothing
            Try
                kind = CType(item.Tag, FileSystemKind)
            Catch ex As Exception
            End Try
            If kind = 0 Or Not kind = FileSystemKind.File Then
                If selectedName = GOBACK Then
                    ' Drops the last segment and its separator. "\Windows\Start Menu" (19 chars)
                    ' minus "Start Menu" (10) minus 1 leaves "\Windows"; from "\Windows" the
                    ' result is empty, which UpdateList turns back into the root.
                    currentPath = currentPath.Substring(0, currentPath.Length - System.IO.Path.GetFileName(currentPath).Length - 1)
                Else
                    currentPath = System.IO.Path.Combine(currentPath, selectedName)
                End If
                UpdateControls()
            Else
                m_fileName = System.IO.Path.Combine(currentPath, selectedName)
                Me.Close()
            End If
        End If
    End Sub

    Private Sub PathSelectorComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PathSelectorComboBox.SelectedIndexChanged
        ' Setting SelectedIndex inside UpdateSelector also raises this event; the flag keeps that
        ' from rebuilding the path.
        If Not updating Then
            currentPath = String.Empty
            If PathSelectorComboBox.Text = WindowsPrograms Then
                currentPath = Environment.GetFolderPath(Environment.SpecialFolder.StartMenu)
            Else
                ' Rejoins the segments up to the chosen one. Items "\", "Windows", "Fonts" with
                ' index 1 give Combine("", "\") = "\" and then "\Windows".
                For i As Integer = 0 To TryCast(sender, ComboBox).SelectedIndex
                    currentPath = System.IO.Path.Combine(currentPath, PathSelectorComboBox.Items(i).ToString)
                Next i
            End If
            UpdateControls()
        End If
    End Sub

    Private Sub mniUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mniUp.Click
        ' At the root there is nothing to strip, so nothing changes.
        If currentPath.Length <> 0 Then
            If currentPath <> ROOT Then
                currentPath = currentPath.Substring(0, currentPath.Length - System.IO.Path.GetFileName(currentPath).Length - 1)
                UpdateControls()
            Else
                Return
            End If
        End If
    End Sub

    Private Sub mniCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mniCancel.Click
        m_fileName = String.Empty
        Me.Close()
    End Sub

    Private Sub mniOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniOpen.Click
        If fileListView.SelectedIndices.Count > 0 Then
            Dim selectedName As String
            Dim item As ListViewItem = fileListView.Items(fileListView.SelectedIndices(0))
            selectedName = item.Text
            Dim kind As FileSystemKind = Nothing
            Try
                kind = CType(item.Tag, FileSystemKind)
            Catch ex As Exception
            End Try
            ' Folders and ".." are handed to the activation handler. Files are launched with
            ' Process.Start instead; FileName is not set and the dialog stays open.
            If kind = 0 Or Not kind = FileSystemKind.File Then
                fileListView_ItemActivate(fileListView, e)
            Else
                Try
                    ' Launch failures, such as a file with no associated program, are ignored.
                    Process.Start(System.IO.Path.Combine(currentPath, selectedName), String.Empty)
                Catch ex As Exception
                    ' Do nothing
                End Try
            End If
        End If
    End Sub



    Private Sub UpdateSelector()
        PathSelectorComboBox.Items.Clear()
        ' A leading separator produces an empty first segment, which is shown as the root entry.
        ' The Contains check keeps the root from being added twice, for example for "\", which
        ' splits into two empty strings.
        For Each item As String In currentPath.Split(System.IO.Path.DirectorySeparatorChar)
            If item = String.Empty Then
                If Not PathSelectorComboBox.Items.Contains(ROOT) Then
                    PathSelectorComboBox.Items.Add(ROOT)
                End If
            Else
                PathSelectorComboBox.Items.Add(item)
            End If
        Next
        ' The last path segment is selected before WindowsPrograms is appended, so the
        ' pseudo-entry is never the selection after a refresh.
        PathSelectorComboBox.SelectedIndex = PathSelectorComboBox.Items.Count - 1
        PathSelectorComboBox.Items.Add(WindowsPrograms)
    End Sub

    Private Sub UpdateList()
        fileListView.SuspendLayout()

        fileListView.Items.Clear()
        If currentPath = String.Empty Then
            currentPath = ROOT
        End If
        ' Long paths are cut to their last 30 characters behind "..." so the label stays short.
        If currentPath.Length > 33 Then
            FullDir.Text = "..." + currentPath.Substring(currentPath.Length - 30, 30)
        Else
            FullDir.Text = currentPath
        End If

        If Not CollRows Is Nothing Then
            CollRows.Clear()
        End If
        CollRows = New SortedList(Of String, ListViewItem)

        ' ".." is added straight to the list before the sorted rows, so it always stays first.
        If currentPath <> ROOT Then
            Dim Back As New ListViewItem(GOBACK)
            Back.ImageIndex = FileSystemIcon.Back
            fileListView.Items.Add(Back)
        End If

        For Each DirectoryPath As String In System.IO.Directory.GetDirectories(currentPath)
            Dim item As New ListViewItem(System.IO.Path.GetFileName(DirectoryPath))

            Dim Info As New System.IO.FileInfo(DirectoryPath)
            Dim Kind As FileSystemKind = GetKindFor(Info)
            Select Case Kind
                Case FileSystemKind.StorageCard
                    item.ImageIndex = FileSystemIcon.StorageCard
                Case FileSystemKind.Directory
                    item.ImageIndex = FileSystemIcon.Directory
            End Select
            item.Tag = Kind
            ' The "0-" and "1-" prefixes make the SortedList place folders ahead of files, each
            ' group in name order.
            CollRows.Add("0-" & item.Text, item)
        Next DirectoryPath

        For Each FilePath As String In System.IO.Directory.GetFiles(currentPath, If(m_filter = String.Empty, "*.*", m_filter))
            Dim item As New ListViewItem(System.IO.Path.GetFileName(FilePath))
            item.ImageIndex = FileSystemIcon.File
            item.Tag = FileSystemKind.File
            CollRows.Add("1-" & item.Text, item)
        Next FilePath

        For Each litem As ListViewItem In CollRows.Values
            fileListView.Items.Add(litem)
        Next litem

        fileListView.ResumeLayout()
    End Sub

    Private Function GetKindFor(ByVal info As FileSystemInfo) As FileSystemKind
        ' A folder carrying both the Temporary and Directory attributes is shown with the storage
        ' card icon.
        If (info.Attributes And (FileAttributes.Temporary Or FileAttributes.Directory)) = (FileAttributes.Temporary Or FileAttributes.Directory) Then
            Return FileSystemKind.StorageCard
        End If
        If (info.Attributes And FileAttributes.Directory) = FileAttributes.Directory Then
            Return FileSystemKind.Directory
        End If
        Return FileSystemKind.File
    End Function

    Private Sub UpdateControls()
        ' Returning early here keeps a refresh that is already running from starting again.
        If updating Then
            Return
        End If
        updating = True
        Try
            Cursor.Current = Cursors.WaitCursor
            Try
                UpdateList()
            Catch ex As Exception
                ' A folder that cannot be listed (access denied, or removed) shows only "..".
                fileListView.ResumeLayout()
            End Try
            ' Runs even when listing failed, so the combo box still matches currentPath.
            UpdateSelector()
        Finally
            updating = False
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Returns the smaller of the two values, and First when they are equal.
    ''' </summary>
    Public Function MinValue(ByVal First As Single, ByVal Second As Single) As Single
        If First > Second Then
            Return Second
        End If
        Return First
    End Function

End Class
