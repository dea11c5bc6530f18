' Loads the stored settings into the configurator's controls when the form opens, and closes it
' from the Exit menu item. On load it sets the page backgrounds, places the header's arrow areas
' from the header's size, and calls AddThemes and AddFonts before the theme and font combos are
' set from the settings. It then copies each setting into its control, reading every one through a
' single reference to SettingsOps. Per-button home settings go into arrays indexed 0 to 11, and
' the first button is then selected. Finally it calls the tab handler directly so the first page's
' header is drawn.
Partial Public Class Configurator
    Inherits Form

    ''' <summary>
    ''' Closes the form with Me.Close, so the form's normal closing events still run.
    ''' </summary>
    Private Sub mniExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mniExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows the values of SettingsOps, read back under the keys that mniSave_Click writes.
    ''' </summary>
    Private Sub Configurator_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Each page has the same background as the two dialogs.
        Me.pctBackGeneral.Image = My.Resources.BackTab
        Me.pctBackHome1.Image = My.Resources.BackTab
        Me.pctBackHome2.Image = My.Resources.BackTab
        Me.pctBackHome3.Image = My.Resources.BackTab
        Me.pctBackPrograms1.Image = My.Resources.BackTab
        Me.pctBackScrollList.Image = My.Resources.BackTab
        ' The arrows sit in a square of the header's height at each end of it.
        Me.RectPrev = New Rectangle(0, 0, pbTop.Height, pbTop.Height)
        ' RectNext is the square at the header's right edge. For a 240 by 30 header, RectPrev is
        ' (0, 0, 30, 30) and RectNext is (210, 0, 30, 30).
        Me.RectNext = New Rectangle(pbTop.Width - pbTop.Height, 0, pbTop.Height, pbTop.Height)
        AddThemes()
        AddFonts()
        ' Every value below is read through this one reference under the same key that is saved.
        Dim St As Settings = SettingsOps
        ' The combo shows only the theme folder name; mniSave_Click adds the "themes\" prefix back.
        Me.DirGfx.Text = St.GetSetting("DirGfx").Replace("themes\", String.Empty)
        Me.FontName.Text = St.GetSetting("FontName")
        Me.AnimationsSpeed.Value = St.GetSetting("AnimationsSpeed")
        ' Settings are assigned straight to Checked and Value, relying on Visual Basic's implicit
        ' conversion of what GetSetting returns.
        Me.StartWithWindows.Checked = St.GetSetting("StartWithWindows")
        Me.StartWithIcons.Checked = St.GetSetting("StartWithIcons")
        Me.PushIcons.Checked = St.GetSetting("PushIcons")
        Me.ConfirmClose.Checked = St.GetSetting("ConfirmClose")
        Me.ShowFps.Checked = St.GetSetting("ShowFps")
        Me.ShowTaskBar.Checked = St.GetSetting("ShowTaskBar")
        ' Colours are stored as ARGB integers.
        Me.BackHomeColor.BackColor = Color.FromArgb(St.GetSetting("BackHomeColor"))
        Me.BackHomeImage.Text = St.GetSetting("BackHomeImage")
        Me.ShowBackTop.Checked = St.GetSetting("ShowBackTop")
        Me.HomeNumBtnsXRow.Value = St.GetSetting("HomeNumBtnsXRow")
        Me.TextColorCalCenter.BackColor = Color.FromArgb(St.GetSetting("TextColorCalCenter"))
        Me.TextSizeCalCenter.Value = St.GetSetting("TextSizeCalCenter")
        Me.TextColorCalTop.BackColor = Color.FromArgb(St.GetSetting("TextColorCalTop"))
        Me.TextSizeCalTop.Value = St.GetSetting("TextSizeCalTop")
        Me.TextSignal.Text = St.GetSetting("TextSignal")
        Me.TextBattery.Text = St.GetSetting("TextBattery")
        Me.TextSignalColor.BackColor = Color.FromArgb(St.GetSetting("TextSignalColor"))
        Me.TextBatteryColor.BackColor = Color.FromArgb(St.GetSetting("TextBatteryColor"))
        Me.ClockArrowType.Text = St.GetSetting("ClockArrowType")
        Me.ClockBackArrow.Checked = St.GetSetting("ClockBackArrow")
        Me.ClockDimSec.Value = St.GetSetting("ClockDimSec")
        Me.ClockColorSec.BackColor = Color.FromArgb(St.GetSetting("ClockColorSec"))
        Me.ClockDimMin.Value = St.GetSetting("ClockDimMin")
        Me.ClockColorMin.BackColor = Color.FromArgb(St.GetSetting("ClockColorMin"))
        Me.ClockDimHour.Value = St.GetSetting("ClockDimHour")
        Me.ClockColorHour.BackColor = Color.FromArgb(St.GetSetting("ClockColorHour"))
        Me.ShowClocks.Text = St.GetSetting("ShowClocks")
        Me.ClockDigitalDay.Value = St.GetSetting("ClockDigitalDay")
        Me.ClockDigitalHour.Value = St.GetSetting("ClockDigitalHour")
        Me.ClockDigitalDayColor.BackColor = Color.FromArgb(St.GetSetting("ClockDigitalDayColor"))
        Me.ClockDigitalHourColor.BackColor = Color.FromArgb(St.GetSetting("ClockDigitalHourColor"))
        ' Slots 0 to 11 hold the keys "HomeBtn1" to "HomeBtn12".
        For i = 0 To 11
            ' Because + binds tighter than &, i + 1 is computed before it is joined to the text.
            ' For i = 2 this reads "HomeBtn3", and the lines below read "HomeBtn3Type",
            ' "HomeBtn3Imm" and so on.
            Me.HomeBtnsActive(i) = St.GetSetting("HomeBtn" & i + 1)
            Me.HomeBtnsType(i) = St.GetSetting("HomeBtn" & i + 1 & "Type")
            Me.HomeBtnsImm(i) = St.GetSetting("HomeBtn" & i + 1 & "Imm")
            Me.HomeBtnsLink(i) = St.GetSetting("HomeBtn" & i + 1 & "Link")
            Me.HomeBtnsLinkArgs(i) = St.GetSetting("HomeBtn" & i + 1 & "LinkArgs")
            Me.HomeBtnsOpenAnim(i) = St.GetSetting("HomeBtn" & i + 1 & "OpenAnim")
            ' Each button's opening-animation colour is kept as a Color in its slot, converted
            ' from the stored ARGB integer like the other colours.
            Me.HomeBtnsOpenAnimColor(i) = Color.FromArgb(St.GetSetting("HomeBtn" & i + 1 & "OpenAnimColor"))
        Next
        ' Selecting the first button shows its fields and preview.
        Me.lstHomeButtons.SelectedIndex = 0
        ' These values come after the selection, so they are set independently of which home
        ' button is selected.
        Me.IconWidth.Value = St.GetSetting("IconWidth")
        Me.IconHeight.Value = St.GetSetting("IconHeight")
        Me.IconSpaceX.Value = St.GetSetting("IconSpaceX")
        Me.IconSpaceY.Value = St.GetSetting("IconSpaceY")
        Me.IconTextSize.Value = St.GetSetting("IconTextSize")
        Me.IconTextColor.BackColor = Color.FromArgb(St.GetSetting("IconTextColor"))
        Me.ShowNameIcons.Checked = St.GetSetting("ShowNameIcons")
        ' The icons page background is stored as ARGB like the home colour, with its image path
        ' kept separately as text.
        Me.BackColorIconsPage.BackColor = Color.FromArgb(St.GetSetting("BackColorIconsPage"))
        Me.BackIconsImage.Text = St.GetSetting("BackIconsImage")
        Me.BackText.Checked = St.GetSetting("BackText")
        Me.BackTextColor.BackColor = Color.FromArgb(St.GetSetting("BackTextColor"))
        Me.BackTextRounded.Checked = St.GetSetting("BackTextRounded")
        Me.BackTextRoundedColor.BackColor = Color.FromArgb(St.GetSetting("BackTextRoundedColor"))
        ' These scroll-list values are the last settings read before the header is drawn.
        Me.ScrollListLoadIcons.Checked = St.GetSetting("ScrollListLoadIcons")
        Me.ScrollListNumRows.Value = St.GetSetting("ScrollListNumRows")
        Me.ScrollListWindows.Checked = St.GetSetting("ScrollListWindows")
        ' Draws the header and the page number for the first page.
        tcConfig_SelectedIndexChanged(tcConfig, e)
    End Sub

End Class
