' Event handlers for the configuration form's colour swatches, label resets, clock-mode list and
' background-image picker, plus helpers that fill the theme and font lists and draw text with an
' optional drop shadow. Each swatch handler makes the same round trip: the swatch's BackColor
' seeds the shared ColorDialog, the dialog is shown, and a non-empty SelColor is written back, so
' the swatch's BackColor itself holds the chosen colour. The clock-mode handler disables every
' clock control and then enables only the set for the chosen mode, so the enabled state depends
' only on the current selection.
Imports System.Drawing

Partial Public Class Configurator
    Inherits System.Windows.Forms.Form

    Private Sub TextColorCalCenter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextColorCalCenter.Click

        ' The same ColorDialog instance serves every swatch, so SelColor is set from this swatch
        ' each time and the dialog opens on its current colour, not on whatever the last swatch
        ' picked.
        ColorDialog.SelColor = TextColorCalCenter.BackColor
        ColorDialog.ShowDialog()
        ' Not binds looser than =, so this reads Not (IsEmpty = True): an empty SelColor leaves
        ' the swatch unchanged.
        If Not ColorDialog.SelColor.IsEmpty = True Then
            TextColorCalCenter.BackColor = ColorDialog.SelColor
        End If

    End Sub

    Private Sub TextColorCalTop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextColorCalTop.Click

        ColorDialog.SelColor = TextColorCalTop.BackColor
        ColorDialog.ShowDialog()
        If Not ColorDialog.SelColor.IsEmpty = True Then
            TextColorCalTop.BackColor = ColorDialog.SelColor
        End If

    End Sub

    Private Sub BackColorIconsPage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BackColorIconsPage.Click

        ColorDialog.SelColor = BackColorIconsPage.BackColor
        ColorDialog.ShowDialog()
        If Not ColorDialog.SelColor.IsEmpty = True Then
            BackColorIconsPage.BackColor = ColorDialog.SelColor
        End If

    End Sub

    Private Sub TextSignalDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextSignalDel.Click

        ' Yes restores the built-in label "Signal"; No does not keep the old text but blanks the
        ' field.
        If MessageBox.Show("Restore default setting?", "Request confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
            TextSignal.Text = "Signal"
        Else
            TextSignal.Text = String.Empty
        End If

    End Sub

    Private Sub TextBatteryDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBatteryDel.Click

        ' Same choice as the signal label: Yes puts back "Battery", No leaves the field empty.
        If MessageBox.Show("Restore default setting?", "Request confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
            TextBattery.Text = "Battery"
        Else
            TextBattery.Text = String.Empty
        End If

    End Sub

    Private Sub ClockDigitalDayColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClockDigitalDayColor.Click

        ColorDialog.SelColor = ClockDigitalDayColor.BackColor
        ColorDialog.ShowDialog()
        If Not ColorDialog.SelColor.IsEmpty = True Then
            ClockDigitalDayColor.BackColor = ColorDialog.SelColor
        End If

    End Sub

    Private Sub ClockDigitalHourColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClockDigitalHourColor.Click

        ColorDialog.SelColor = ClockDigitalHourColor.BackColor
        ColorDialog.ShowDialog()
        If Not ColorDialog.SelColor.IsEmpty = True Then
            ClockDigitalHourColor.BackColor = ColorDialog.SelColor
        End If

    End Sub

    Private Sub TextSignalColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextSignalColor.Click

        ColorDialog.SelColor = TextSignalColor.BackColor
        ColorDialog.ShowDialog()
        If Not ColorDialog.SelColor.IsEmpty = True Then
            TextSignalColor.BackColor = ColorDialog.SelColor
        End If

    End Sub

    Private Sub TextBatteryColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBatteryColor.Click

        ColorDialog.SelColor = TextBatteryColor.BackColor
        ColorDialog.ShowDialog()
        If Not ColorDialog.SelColor.IsEmpty = True Then
            TextBatteryColor.BackColor = ColorDialog.SelColor
        End If

    End Sub

    Private Sub ShowClocks_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowClocks.SelectedIndexChanged

        ' All twelve clock controls are disabled first so that switching modes, say from all to
        ' digital, turns off the analog ones; each Case below then only enables its own set.
        ClockDigitalDay.Enabled = False
        ClockDigitalDayColor.Enabled = False
        ClockArrowType.Enabled = False
        ClockBackArrow.Enabled = False
        ClockDimSec.Enabled = False
        ClockColorSec.Enabled = False
        ClockDimMin.Enabled = False
        ClockColorMin.Enabled = False
        ClockDimHour.Enabled = False
        ClockColorHour.Enabled = False
        ClockDigitalHour.Enabled = False
        ClockDigitalHourColor.Enabled = False

        ' Matching is on lower-cased text, so "Digital+Date" enables the day and hour controls
        ' with their colours; text that matches no Case, including an empty box, leaves every
        ' control disabled.
        Select Case ShowClocks.Text.ToLower
            Case Is = "all"
                ClockDigitalDay.Enabled = True
                ClockDigitalDayColor.Enabled = True
                ClockArrowType.Enabled = True
                ClockBackArrow.Enabled = True
                ClockDimSec.Enabled = True
                ClockColorSec.Enabled = True
                ClockDimMin.Enabled = True
                ClockColorMin.Enabled = True
                ClockDimHour.Enabled = True
                ClockColorHour.Enabled = True
                ClockDigitalHour.Enabled = True
                ClockDigitalHourColor.Enabled = True
            ' The analog modes enable arrow type, back arrow and the dimension and colour pair for
            ' seconds, minutes and hours; "analog+date" adds the day pair, and "all" adds the
            ' digital hour pair as well.
            Case Is = "analog"
                ClockArrowType.Enabled = True
                ClockBackArrow.Enabled = True
                ClockDimSec.Enabled = True
                ClockColorSec.Enabled = True
                ClockDimMin.Enabled = True
                ClockColorMin.Enabled = True
                ClockDimHour.Enabled = True
                ClockColorHour.Enabled = True
            Case Is = "analog+date"
                ClockDigitalDay.Enabled = True
                ClockDigitalDayColor.Enabled = True
                ClockArrowType.Enabled = True
                ClockBackArrow.Enabled = True
                ClockDimSec.Enabled = True
                ClockColorSec.Enabled = True
                ClockDimMin.Enabled = True
                ClockColorMin.Enabled = True
                ClockDimHour.Enabled = True
                ClockColorHour.Enabled = True
            Case Is = "digital"
                ClockDigitalHour.Enabled = True
                ClockDigitalHourColor.Enabled = True
            Case Is = "digital+date"
                ClockDigitalDay.Enabled = True
                ClockDigitalDayColor.Enabled = True
                ClockDigitalHour.Enabled = True
                ClockDigitalHourColor.Enabled = True
        End Select

    End Sub

    Private Sub IconTextColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IconTextColor.Click

        ColorDialog.SelColor = IconTextColor.BackColor
        ColorDialog.ShowDialog()
        If Not ColorDialog.SelColor.IsEmpty = True Then
            IconTextColor.BackColor = ColorDialog.SelColor
        End If

    End Sub

    Private Sub BackIconsImageDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BackIconsImageDel.Click

        BackIconsImage.Text = String.Empty

    End Sub

    Private Sub BackIconsImageBrowse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BackIconsImageBrowse.Click

        FileDialog.Filter = "*.*"

        ' The dialog starts in the current image's folder only when that folder still exists;
        ' GetDirectoryName of a bare file name is empty, which Directory.Exists rejects, so
        ' currentPath is then left as it was.
        If Not BackIconsImage.Text = String.Empty Then
            If IO.Directory.Exists(IO.Path.GetDirectoryName(BackIconsImage.Text)) Then
                FileDialog.currentPath = IO.Path.GetDirectoryName(BackIconsImage.Text)
            End If
        End If

        FileDialog.ShowDialog()
        ' An empty FileName counts as no selection and keeps the previous path.
        If Not FileDialog.FileName = String.Empty Then
            BackIconsImage.Text = FileDialog.FileName
        End If

    End Sub

    Private Sub BackTextColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BackTextColor.Click

        ColorDialog.SelColor = BackTextColor.BackColor
        ColorDialog.ShowDialog()
        If Not ColorDialog.SelColor.IsEmpty = True Then
            BackTextColor.BackColor = ColorDialog.SelColor
        End If

    End Sub

    Private Sub BackTextRoundedColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BackTextRoundedColor.Click

        ColorDialog.SelColor = BackTextRoundedColor.BackColor
        ColorDialog.ShowDialog()
        If Not ColorDialog.SelColor.IsEmpty = True Then
            BackTextRoundedColor.BackColor = ColorDialog.SelColor
        End If

    End Sub

    Private Sub HomeBtnOpenAnimColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HomeBtnOpenAnimColor.Click

        ColorDialog.SelColor = HomeBtnOpenAnimColor.BackColor
        ColorDialog.ShowDialog()
        If Not ColorDialog.SelColor.IsEmpty = True Then
            HomeBtnOpenAnimColor.BackColor = ColorDialog.SelColor
        End If
        ' HomeBtn_ValueChanged runs after every close of the dialog, whether or not a colour was
        ' applied, and receives this click's sender and arguments.
        HomeBtn_ValueChanged(sender, e)

    End Sub

    Private Sub AddThemes()

        ' Clearing first lets this run again without duplicates; each subfolder of themes under
        ' DirProgram becomes one item named by its last path segment, and a missing themes folder
        ' leaves the list empty.
        DirGfx.Items.Clear()
        If IO.Directory.Exists(DirProgram & "\themes") Then
            For Each DirTheme As String In IO.Directory.GetDirectories(DirProgram & "\themes")
                DirGfx.Items.Add(IO.Path.GetFileName(DirTheme))
            Next
        End If

    End Sub

    Private Sub AddFonts()

        Dim fonts As New Drawing.Text.InstalledFontCollection
        ' Names are appended without clearing FontName, so a second call adds every family again.
        For Each family As Drawing.FontFamily In fonts.Families
            FontName.Items.Add(family.Name)
        Next

    End Sub

    Public Sub WriteShadowText(ByRef g As Drawing.Graphics, ByVal Txt As String, ByVal Fnt As Drawing.Font, ByVal Col As Drawing.Color, ByVal Shadow As Drawing.Color, ByVal X As Integer, ByVal Y As Integer, ByVal OffsetX As Integer, ByVal OffsetY As Integer)

        ' The shadow is drawn only when an offset is non-zero, and before the text so the text
        ' covers it; for X=10, Y=5, OffsetX=2, OffsetY=2 the shadow lands at (12, 7) and the text
        ' at (10, 5).
        If OffsetX <> 0 Or OffsetY <> 0 Then
            Using ShadowBrush As New Drawing.SolidBrush(Shadow)
                g.DrawString(Txt, Fnt, ShadowBrush, X + OffsetX, Y + OffsetY)
            End Using
        End If
        Using TextBrush As New Drawing.SolidBrush(Col)
            g.DrawString(Txt, Fnt, TextBrush, X, Y)
        End Using

    End Sub

End Class
