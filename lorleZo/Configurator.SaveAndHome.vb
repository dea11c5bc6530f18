' Provides the configurator's save path, its close confirmation, the drawn tab header and the
' editor for twelve home-screen buttons. Each button keeps its values in parallel arrays indexed 0
' to 11. Picking a button in lstHomeButtons copies its slot into the editor controls while
' HomeBtnLoad is set, and edits to those controls copy every editor value back into the same slot.
' mniSave_Click writes all controls and arrays through Settings, adds or removes the
' Startup-folder shortcut, sets Saved and closes the form. Configurator_Closing then skips its
' confirmation prompt because Saved is True.
Partial Public Class Configurator
    Inherits System.Windows.Forms.Form

    Private Sub mniSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mniSave.Click
        Dim St As Settings = SettingsOps
        ' The "themes\" prefix is added here, so DirGfx.Text holds only the theme folder name. The
        ' restore-default handlers below rebuild full paths the same way, as DirProgram plus
        ' "themes\" plus that name.
        St.SetSetting("DirGfx", "themes\" & Me.DirGfx.Text)
        St.SetSetting("FontName", Me.FontName.Text)
        St.SetSetting("AnimationsSpeed", Me.AnimationsSpeed.Value)
        St.SetSetting("StartWithWindows", Me.StartWithWindows.Checked)
        St.SetSetting("StartWithIcons", Me.StartWithIcons.Checked)
        St.SetSetting("PushIcons", Me.PushIcons.Checked)
        St.SetSetting("ConfirmClose", Me.ConfirmClose.Checked)
        St.SetSetting("ShowFps", Me.ShowFps.Checked)
        St.SetSetting("ShowTaskBar", Me.ShowTaskBar.Checked)
        ' Colors are stored as ARGB integers from ToArgb rather than as Color values. The same
        ' conversion is used for every color key in this method.
        St.SetSetting("BackHomeColor", Me.BackHomeColor.BackColor.ToArgb)
        St.SetSetting("BackHomeImage", Me.BackHomeImage.Text)
        St.SetSetting("ShowBackTop", Me.ShowBackTop.Checked)
        St.SetSetting("HomeNumBtnsXRow", Me.HomeNumBtnsXRow.Value)
        St.SetSetting("TextColorCalCenter", Me.TextColorCalCenter.BackColor.ToArgb)
        St.SetSetting("TextSizeCalCenter", Me.TextSizeCalCenter.Value)
        St.SetSetting("TextColorCalTop", Me.TextColorCalTop.BackColor.ToArgb)
        St.SetSetting("TextSizeCalTop", Me.TextSizeCalTop.Value)
        St.SetSetting("TextSignal", Me.TextSignal.Text)
        St.SetSetting("TextBattery", Me.TextBattery.Text)
        St.SetSetting("TextSignalColor", Me.TextSignalColor.BackColor.ToArgb)
        St.SetSetting("TextBatteryColor", Me.TextBatteryColor.BackColor.ToArgb)
        St.SetSetting("ClockArrowType", Me.ClockArrowType.Text)
        St.SetSetting("ClockBackArrow", Me.ClockBackArrow.Checked)
        St.SetSetting("ClockDimSec", Me.ClockDimSec.Value)
        St.SetSetting("ClockColorSec", Me.ClockColorSec.BackColor.ToArgb)
        St.SetSetting("ClockDimMin", Me.ClockDimMin.Value)
        St.SetSetting("ClockColorMin", Me.ClockColorMin.BackColor.ToArgb)
        St.SetSetting("ClockDimHour", Me.ClockDimHour.Value)
        St.SetSetting("ClockColorHour", Me.ClockColorHour.BackColor.ToArgb)
        St.SetSetting("ShowClocks", Me.ShowClocks.Text)
        St.SetSetting("ClockDigitalDay", Me.ClockDigitalDay.Value)
        St.SetSetting("ClockDigitalHour", Me.ClockDigitalHour.Value)
        St.SetSetting("ClockDigitalDayColor", Me.ClockDigitalDayColor.BackColor.ToArgb)
        St.SetSetting("ClockDigitalHourColor", Me.ClockDigitalHourColor.BackColor.ToArgb)
        ' Writes seven keys for each of the 12 button slots, numbered from 1. Because + binds
        ' tighter than &, i + 1 is added before concatenation, so slot i = 4 produces keys such as
        ' "HomeBtn5" and "HomeBtn5LinkArgs".
        For i = 0 To 11
            St.SetSetting("HomeBtn" & i + 1, Me.HomeBtnsActive(i))
            St.SetSetting("HomeBtn" & i + 1 & "Type", Me.HomeBtnsType(i))
            St.SetSetting("HomeBtn" & i + 1 & "Imm", Me.HomeBtnsImm(i))
            St.SetSetting("HomeBtn" & i + 1 & "Link", Me.HomeBtnsLink(i))
            St.SetSetting("HomeBtn" & i + 1 & "LinkArgs", Me.HomeBtnsLinkArgs(i))
            St.SetSetting("HomeBtn" & i + 1 & "OpenAnim", Me.HomeBtnsOpenAnim(i))
            St.SetSetting("HomeBtn" & i + 1 & "OpenAnimColor", Me.HomeBtnsOpenAnimColor(i).ToArgb)
        Next
        St.SetSetting("IconWidth", Me.IconWidth.Value)
        St.SetSetting("IconHeight", Me.IconHeight.Value)
        St.SetSetting("IconSpaceX", Me.IconSpaceX.Value)
        St.SetSetting("IconSpaceY", Me.IconSpaceY.Value)
        St.SetSetting("IconTextSize", Me.IconTextSize.Value)
        St.SetSetting("IconTextColor", Me.IconTextColor.BackColor.ToArgb)
        St.SetSetting("ShowNameIcons", Me.ShowNameIcons.Checked)
        St.SetSetting("BackColorIconsPage", Me.BackColorIconsPage.BackColor.ToArgb)
        St.SetSetting("BackIconsImage", Me.BackIconsImage.Text)
        St.SetSetting("BackText", Me.BackText.Checked)
        St.SetSetting("BackTextColor", Me.BackTextColor.BackColor.ToArgb)
        St.SetSetting("BackTextRounded", Me.BackTextRounded.Checked)
        St.SetSetting("BackTextRoundedColor", Me.BackTextRoundedColor.BackColor.ToArgb)
        St.SetSetting("ScrollListLoadIcons", Me.ScrollListLoadIcons.Checked)
        St.SetSetting("ScrollListNumRows", Me.ScrollListNumRows.Value)
        St.SetSetting("ScrollListWindows", Me.ScrollListWindows.Checked)
        ' Save runs only after every value has been set. Saved is set before Me.Close below, so
        ' the Closing handler lets the form close without asking.
        St.Save()
        Saved = True
        'Group autostart
        St = Nothing
        ' The shortcut step runs after the settings are written. It follows the current
        ' StartWithWindows box, not the stored value.
        Dim FolderStartWindows As String = Environment.GetFolderPath(Environment.SpecialFolder.Startup)
        ' Runs only where the system names a Startup folder.
        If FolderStartWindows <> String.Empty Then
            If StartWithWindows.Checked Then
                ' StreamWriter replaces any existing file of this name, so checking the box on
                ' each save rewrites the same one-line shortcut pointing at drateTix2.exe in
                ' DirProgram.
                Using Lnk As New IO.StreamWriter(FolderStartWindows & "\drateTix2.lnk")
                    Lnk.WriteLine("32#" & Chr(34) & DirProgram & "\drateTix2.exe" & Chr(34) & Chr(34))
                    Lnk.Flush()
                    Lnk.Close()
                End Using
            Else
                ' Any file in the Startup folder whose path contains "drateTix2.lnk" is removed. If there
                ' is none, nothing happens.
                For Each Aut As String In IO.Directory.GetFiles(FolderStartWindows)
                    If Aut.Contains("drateTix2.lnk") Then IO.File.Delete(Aut)
                Next
            End If
        End If
        MessageBox.Show("Settings saved!", "drateTix 2 Config.", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        ' Closing here raises Configurator_Closing. Because Saved is already True, the form closes
        ' without a prompt.
        Me.Close()
    End Sub

    Private Sub Configurator_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Shows the form again before the prompt is shown.
        Me.Show()
        ' AndAlso means the prompt appears only for unsaved closes. Answering No cancels the close
        ' and returns before the dialogs are disposed, so the form stays fully usable.
        If Saved = False AndAlso MessageBox.Show("Are you sure?", "Request confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.No Then
            e.Cancel = True
            Return
        End If
        ' Both shared dialogs are released only once the close goes ahead. After this point they
        ' are Nothing, and the browse and color handlers depend on them.
        FileDialog.Dispose()
        FileDialog = Nothing
        ColorDialog.Dispose()
        ColorDialog = Nothing
        ' Forces a collection and waits for finalizers after the dialogs are released. This lets
        ' their resources be freed before the form goes away.
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub

    Private Sub AnimationsSpeed_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AnimationsSpeed.ValueChanged
        lblAnimationsSpeed.Text = "Speed (" & AnimationsSpeed.Value & ")"
    End Sub

    ''' <summary>
    ''' Rebuilds the header bitmap each time the tab changes. It draws the tab title in the centre,
    ''' and a "&lt;" or "&gt;" arrow only where a previous or next page exists.
    ''' </summary>
    Private Sub tcConfig_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcConfig.SelectedIndexChanged
        Dim Top As New Bitmap(pbTop.Width, pbTop.Height)
        Using g As Graphics = Graphics.FromImage(Top)
            g.DrawImage(My.Resources.BackTop, New Rectangle(0, 0, pbTop.Width, pbTop.Height), New Rectangle(0, 0, My.Resources.BackTop.Width, My.Resources.BackTop.Height), GraphicsUnit.Pixel)
            'Center
            Dim Text As String = tcConfig.TabPages(tcConfig.SelectedIndex).Text
            ' The text is centred with integer division. For example, a 240-pixel-wide box and
            ' 100-pixel-wide text give x = (240 - 100) \ 2 = 70.
            Dim sizeText As Size = g.MeasureString(Text, Me.fntTab).ToSize
            WriteShadowText(g, Text, Me.fntTab, Color.White, Color.Gray, (pbTop.Width - sizeText.Width) \ 2, (pbTop.Height - sizeText.Height) \ 2, 0, -2)
            'Navi
            If tcConfig.SelectedIndex > 0 Then
                Dim sizePrevText As Size = g.MeasureString("<", Me.fntArrow).ToSize
                Dim PrevText As New Rectangle(Me.RectPrev.Left + (Me.RectPrev.Width - sizePrevText.Width) \ 2, Me.RectPrev.Top + (Me.RectPrev.Height - sizePrevText.Height) \ 2, sizePrevText.Width, sizePrevText.Height)
                ' The arrow is centred inside RectPrev, then drawn 4 pixels higher than the
                ' centred Y. The same offset is used when pbTop_Click redraws it.
                WriteShadowText(g, "<", Me.fntArrow, Color.White, Color.Gray, PrevText.X, PrevText.Y - 4, 0, -2)
            End If
            If tcConfig.SelectedIndex < tcConfig.TabPages.Count - 1 Then
                Dim sizeNextText As Size = g.MeasureString(">", Me.fntArrow).ToSize
                Dim NextText As New Rectangle(Me.RectNext.Left + (Me.RectNext.Width - sizeNextText.Width) \ 2, Me.RectNext.Top + (Me.RectNext.Height - sizeNextText.Height) \ 2, sizeNextText.Width, sizeNextText.Height)
                WriteShadowText(g, ">", Me.fntArrow, Color.White, Color.Gray, NextText.X, NextText.Y - 4, 0, -2)
            End If
        End Using
        ' The old header image is disposed before the new one is assigned, so each tab change does
        ' not leave a bitmap behind. The new bitmap Top stays owned by pbTop.
        If pbTop.Image IsNot Nothing Then
            pbTop.Image.Dispose()
            pbTop.Image = Nothing
        End If
        pbTop.Image = Top
        ' The page label is 1-based. For example, index 2 of 5 tabs shows "3/5".
        lblNPage.Text = tcConfig.SelectedIndex + 1 & "/" & tcConfig.TabPages.Count
    End Sub

    Private Sub pbTop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbTop.Click
        Dim pCursor As Point = Control.MousePosition
        ' MousePosition is in screen coordinates. Offsetting it by the form's Left and Top gives
        ' coordinates relative to the form, and RectPrev and RectNext are tested in those.
        pCursor.Offset(-Me.Left, -Me.Top)
        If tcConfig.SelectedIndex > 0 AndAlso Me.RectPrev.Contains(pCursor) Then
            ' Draws the pressed arrow in darker colors straight onto the control. Changing
            ' SelectedIndex right after this raises tcConfig_SelectedIndexChanged, which replaces
            ' the whole header in white and gray.
            Using g As Graphics = pbTop.CreateGraphics
                Dim sizePrevText As Size = g.MeasureString("<", Me.fntArrow).ToSize
                Dim PrevText As New Rectangle(Me.RectPrev.Left + (Me.RectPrev.Width - sizePrevText.Width) \ 2, Me.RectPrev.Top + (Me.RectPrev.Height - sizePrevText.Height) \ 2, sizePrevText.Width, sizePrevText.Height)
                WriteShadowText(g, "<", Me.fntArrow, Color.Silver, Color.DimGray, PrevText.X, PrevText.Y - 4, 0, -2)
            End Using
            tcConfig.SelectedIndex -= 1
        ElseIf tcConfig.SelectedIndex < tcConfig.TabPages.Count - 1 AndAlso Me.RectNext.Contains(pCursor) Then
            Using g As Graphics = pbTop.CreateGraphics
                Dim sizeNextText As Size = g.MeasureString(">", Me.fntArrow).ToSize
                Dim NextText As New Rectangle(Me.RectNext.Left + (Me.RectNext.Width - sizeNextText.Width) \ 2, Me.RectNext.Top + (Me.RectNext.Height - sizeNextText.Height) \ 2, sizeNextText.Width, sizeNextText.Height)
                WriteShadowText(g, ">", Me.fntArrow, Color.Silver, Color.DimGray, NextText.X, NextText.Y - 4, 0, -2)
            End Using
            tcConfig.SelectedIndex += 1
        End If
    End Sub

    Private Sub lstHomeButtons_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstHomeButtons.SelectedIndexChanged
        ' Only slots 0 to 11 exist in the button arrays, so any higher selection is clamped to 11.
        If lstHomeButtons.SelectedIndex > 11 Then lstHomeButtons.SelectedIndex = 11
        If Me.pctHomeBtn.Image IsNot Nothing Then
            Me.pctHomeBtn.Image.Dispose()
            Me.pctHomeBtn.Image = Nothing
        End If
        Dim i As Integer = lstHomeButtons.SelectedIndex
        ' While HomeBtnLoad is True, HomeBtn_ValueChanged returns at once. Without this flag,
        ' setting HomeBtnActive first would copy the previous button's text fields into slot i
        ' before they were reloaded.
        HomeBtnLoad = True
        Me.HomeBtnActive.Checked = HomeBtnsActive(i)
        ' An empty stored type is shown as "Normal".
        Me.HomeBtnType.Text = IIf(HomeBtnsType(i) <> String.Empty, HomeBtnsType(i), "Normal")
        Me.HomeBtnImm.Text = HomeBtnsImm(i)
        Me.HomeBtnLink.Text = HomeBtnsLink(i)
        Me.HomeBtnLinkArgs.Text = HomeBtnsLinkArgs(i)
        Me.HomeBtnOpenAnim.Checked = HomeBtnsOpenAnim(i)
        Me.HomeBtnOpenAnimColor.BackColor = HomeBtnsOpenAnimColor(i)
        'Load image
        Try
            ' An empty path or a missing file leaves the preview empty, without trying to open
            ' anything.
            If Me.HomeBtnImm.Text <> String.Empty AndAlso IO.File.Exists(Me.HomeBtnImm.Text) Then
                Dim ImageBmp As Bitmap
                ' The file bitmap is copied into ImageBmp and then disposed, so the preview keeps
                ' no handle on the source file.
                Using tmpBmp As New Bitmap(Me.HomeBtnImm.Text)
                    ImageBmp = New Bitmap(tmpBmp.Width, tmpBmp.Height)
                    Using g As Graphics = Graphics.FromImage(ImageBmp), ImgAttr As New System.Drawing.Imaging.ImageAttributes
                        g.Clear(Color.White)
                        ' The top-left pixel's color becomes transparent and is drawn over white.
                        ' Any pixel matching that corner shows as white in the preview.
                        ImgAttr.SetColorKey(tmpBmp.GetPixel(0, 0), tmpBmp.GetPixel(0, 0))
                        g.DrawImage(tmpBmp, New Rectangle(0, 0, ImageBmp.Width, ImageBmp.Height), 0, 0, ImageBmp.Width, ImageBmp.Height, GraphicsUnit.Pixel, ImgAttr)
                        Me.pctHomeBtn.Image = ImageBmp
                    End Using
                End Using
            End If
        Catch ex As Exception
            ' A file that is no image leaves the preview empty.
        End Try
        HomeBtnLoad = False
    End Sub

    ''' <summary>
    ''' Every tracked control change copies all editor values into the selected slot, not just the
    ''' one that changed. Setting a field from code, as the restore handlers do, goes through here
    ''' too.
    ''' </summary>
    Private Sub HomeBtn_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HomeBtnActive.CheckStateChanged, HomeBtnOpenAnim.CheckStateChanged, HomeBtnLinkArgs.TextChanged, HomeBtnLink.TextChanged, HomeBtnImm.TextChanged, HomeBtnType.SelectedIndexChanged
        If HomeBtnLoad Then Return
        Dim i As Integer = Me.lstHomeButtons.SelectedIndex
        Me.HomeBtnsActive(i) = HomeBtnActive.Checked
        Me.HomeBtnsType(i) = HomeBtnType.Text
        Me.HomeBtnsImm(i) = HomeBtnImm.Text
        Me.HomeBtnsLink(i) = HomeBtnLink.Text
        Me.HomeBtnsLinkArgs(i) = HomeBtnLinkArgs.Text
        Me.HomeBtnsOpenAnim(i) = HomeBtnOpenAnim.Checked
        Me.HomeBtnsOpenAnimColor(i) = HomeBtnOpenAnimColor.BackColor
        'Load image
        Try
            ' The preview is rebuilt only for the image-path TextBox. For a CheckBox or the type
            ' selector, the cast throws and the empty Catch ends the handler after the slot is
            ' already updated.
            If CType(sender, TextBox).Name = "HomeBtnImm" Then
                If Me.pctHomeBtn.Image IsNot Nothing Then
                    Me.pctHomeBtn.Image.Dispose()
                    Me.pctHomeBtn.Image = Nothing
                End If
                If Me.HomeBtnImm.Text <> String.Empty AndAlso IO.File.Exists(Me.HomeBtnImm.Text) Then
                    Dim ImageBmp As Bitmap
                    Using tmpBmp As New Bitmap(Me.HomeBtnImm.Text)
                        ImageBmp = New Bitmap(tmpBmp.Width, tmpBmp.Height)
                        Using g As Graphics = Graphics.FromImage(ImageBmp), ImgAttr As New System.Drawing.Imaging.ImageAttributes
                            g.Clear(Color.White)
                            ImgAttr.SetColorKey(tmpBmp.GetPixel(0, 0), tmpBmp.GetPixel(0, 0))
                            g.DrawImage(tmpBmp, New Rectangle(0, 0, ImageBmp.Width, ImageBmp.Height), 0, 0, ImageBmp.Width, ImageBmp.Height, GraphicsUnit.Pixel, ImgAttr)
                        End Using
                    End Using
                    Me.pctHomeBtn.Image = ImageBmp
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Answering Yes restores a theme image for slots 0 to 5 and clears slots 6 to 11. Answering No
    ''' also clears the field. Either text change goes through HomeBtn_ValueChanged, which stores it
    ''' and refreshes the preview.
    ''' </summary>
    Private Sub HomeBtnImmDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HomeBtnImmDel.Click
        If MessageBox.Show("Restore default setting?", "Request confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
            Select Case lstHomeButtons.SelectedIndex
                Case 0
                    Me.HomeBtnImm.Text = IO.Path.Combine(DirProgram, "themes\" & DirGfx.Text & "\Phone.png")
                Case 1
                    Me.HomeBtnImm.Text = IO.Path.Combine(DirProgram, "themes\" & DirGfx.Text & "\Text.png")
                Case 2
                    Me.HomeBtnImm.Text = IO.Path.Combine(DirProgram, "themes\" & DirGfx.Text & "\MMS.png")
                Case 3
                    Me.HomeBtnImm.Text = IO.Path.Combine(DirProgram, "themes\" & DirGfx.Text & "\Mail.png")
                Case 4
                    Me.HomeBtnImm.Text = IO.Path.Combine(DirProgram, "themes\" & DirGfx.Text & "\Calendar.png")
                Case 5
                    Me.HomeBtnImm.Text = IO.Path.Combine(DirProgram, "themes\" & DirGfx.Text & "\Task.png")
                Case Else
                    HomeBtnImm.Text = String.Empty
            End Select
        Else
            HomeBtnImm.Text = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Answering Yes restores default programs for slots 0 to 5, where slots 1, 2 and 3 share
    ''' tmail.exe. Slots 6 to 11 and a No answer both leave the link empty.
    ''' </summary>
    Private Sub HomeBtnLinkDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HomeBtnLinkDel.Click
        If MessageBox.Show("Restore default setting?", "Request confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
            Select Case lstHomeButtons.SelectedIndex
                Case 0
                    Me.HomeBtnLink.Text = "cprog.exe"
                Case 1
                    Me.HomeBtnLink.Text = "tmail.exe"
                Case 2
                    Me.HomeBtnLink.Text = "tmail.exe"
                Case 3
                    Me.HomeBtnLink.Text = "tmail.exe"
                Case 4
                    Me.HomeBtnLink.Text = "calendar.exe"
                Case 5
                    Me.HomeBtnLink.Text = "tasks.exe"
                Case Else
                    Me.HomeBtnLink.Text = String.Empty
            End Select
        Else
            Me.HomeBtnLink.Text = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Clears the arguments with no confirmation and no default to restore.
    ''' </summary>
    Private Sub HomeBtnLinkArgsDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HomeBtnLinkArgsDel.Click
        Me.HomeBtnLinkArgs.Text = String.Empty
    End Sub

    Private Sub BackHomeImageDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BackHomeImageDel.Click
        ' A Yes answer points the background at Back.png in the current theme folder, and a No
        ' answer clears it.
        If MessageBox.Show("Restore default setting?", "Request confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
            Me.BackHomeImage.Text = IO.Path.Combine(DirProgram, "themes\" & DirGfx.Text & "\Back.png")
        Else
            Me.BackHomeImage.Text = String.Empty
        End If
    End Sub

    Private Sub BackHomeImageBrowse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BackHomeImageBrowse.Click
        ' The dialog opens in the folder of the current path when that folder exists. An empty
        ' FileName after the dialog is taken as no choice and leaves the field unchanged.
        Me.FileDialog.Filter = "*.*"
        If Me.BackHomeImage.Text <> String.Empty AndAlso IO.Directory.Exists(IO.Path.GetDirectoryName(Me.BackHomeImage.Text)) Then
            Me.FileDialog.currentPath = IO.Path.GetDirectoryName(Me.BackHomeImage.Text)
        End If
        Me.FileDialog.ShowDialog()
        If Me.FileDialog.FileName <> String.Empty Then
            Me.BackHomeImage.Text = Me.FileDialog.FileName
        End If
    End Sub

    ''' <summary>
    ''' Works the same way as the background browse. A new path goes through HomeBtn_ValueChanged,
    ''' which stores it in the selected slot and refreshes the preview.
    ''' </summary>
    Private Sub HomeBtnImmBrowse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HomeBtnImmBrowse.Click
        Me.FileDialog.Filter = "*.*"
        If Me.HomeBtnImm.Text <> String.Empty AndAlso IO.Directory.Exists(IO.Path.GetDirectoryName(Me.HomeBtnImm.Text)) Then
            Me.FileDialog.currentPath = IO.Path.GetDirectoryName(Me.HomeBtnImm.Text)
        End If
        Me.FileDialog.ShowDialog()
        If Me.FileDialog.FileName <> String.Empty Then
            Me.HomeBtnImm.Text = Me.FileDialog.FileName
        End If
    End Sub

    ''' <summary>
    ''' Works the same way as the other browse handlers. The chosen file becomes the selected
    ''' button's link through HomeBtn_ValueChanged.
    ''' </summary>
    Private Sub HomeBtnLinkBrowse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HomeBtnLinkBrowse.Click
        Me.FileDialog.Filter = "*.*"
        If Me.HomeBtnLink.Text <> String.Empty AndAlso IO.Directory.Exists(IO.Path.GetDirectoryName(Me.HomeBtnLink.Text)) Then
            Me.FileDialog.currentPath = IO.Path.GetDirectoryName(Me.HomeBtnLink.Text)
        End If
        Me.FileDialog.ShowDialog()
        If Me.FileDialog.FileName <> String.Empty Then
            Me.HomeBtnLink.Text = Me.FileDialog.FileName
        End If
    End Sub

    ''' <summary>
    ''' The dialog starts with the current color. An empty SelColor after it closes is taken as no
    ''' choice, so the swatch keeps its color.
    ''' </summary>
    Private Sub BackHomeColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BackHomeColor.Click
        ColorDialog.SelColor = Me.BackHomeColor.BackColor
        ColorDialog.ShowDialog()
        If Not ColorDialog.SelColor.IsEmpty Then Me.BackHomeColor.BackColor = ColorDialog.SelColor
    End Sub

    ''' <summary>
    ''' Works the same way as BackHomeColor_Click for the seconds-hand swatch.
    ''' </summary>
    Private Sub ClockColorSec_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClockColorSec.Click
        ColorDialog.SelColor = Me.ClockColorSec.BackColor
        ColorDialog.ShowDialog()
        If Not ColorDialog.SelColor.IsEmpty Then Me.ClockColorSec.BackColor = ColorDialog.SelColor
    End Sub

    ''' <summary>
    ''' Works the same way for the minutes-hand swatch, with the same empty-color check.
    ''' </summary>
    Private Sub ClockColorMin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClockColorMin.Click
        ColorDialog.SelColor = Me.ClockColorMin.BackColor
        ColorDialog.ShowDialog()
        If Not ColorDialog.SelColor.IsEmpty Then Me.ClockColorMin.BackColor = ColorDialog.SelColor
    End Sub

    ''' <summary>
    ''' Works the same way for the hour-hand swatch. As with the other swatches, the color is only
    ''' stored when the form is saved.
    ''' </summary>
    Private Sub ClockColorHour_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClockColorHour.Click
        ColorDialog.SelColor = Me.ClockColorHour.BackColor
        ColorDialog.ShowDialog()
        If Not ColorDialog.SelColor.IsEmpty Then Me.ClockColorHour.BackColor = ColorDialog.SelColor
    End Sub

End Class
