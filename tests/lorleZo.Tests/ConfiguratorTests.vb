Imports System.IO

Public Class ConfiguratorTests
    Implements IDisposable

    Private ReadOnly FilePath As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName(), "Settings.dat")
    Private Form As Configurator

    ''' <summary>
    ''' Writes Lines as Settings.dat, loads it and shows the Configurator on it, as Start.Main does.
    ''' </summary>
    Private Sub ShowOn(ByVal ParamArray Lines() As String)
        Directory.CreateDirectory(Path.GetDirectoryName(FilePath))
        File.WriteAllLines(FilePath, Lines)
        Form = New Configurator
        Form.SettingsOps = New Settings(FilePath)
        Assert.True(Form.SettingsOps.Load())
        Form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Using New DialogAnswer("Request confirm", DialogResult.Yes)
            If Form.Visible Then Form.Close()
        End Using
        Form.Dispose()
    End Sub

    <Fact>
    Public Sub LoadShowsTheSettings()
        ShowOn("FontName=Verdana", "AnimationsSpeed=40", "ShowFps=True", "ClockColorSec=" & Color.Lime.ToArgb, "ShowClocks=Digital", "HomeBtn2Link=b.exe", "IconWidth=80", "ScrollListNumRows=7")
        Assert.Equal("Verdana", Form.FontName.Text)
        Assert.Equal(40, Form.AnimationsSpeed.Value)
        Assert.Equal("Speed (40)", Form.lblAnimationsSpeed.Text)
        Assert.True(Form.ShowFps.Checked)
        Assert.Equal(Color.Lime.ToArgb, Form.ClockColorSec.BackColor.ToArgb)
        Assert.Equal("StandardVGA", Form.DirGfx.Text)
        Assert.True(Form.ClockDigitalHour.Enabled)
        Assert.True(Form.ClockDigitalHourColor.Enabled)
        Assert.False(Form.ClockDigitalDay.Enabled)
        Assert.False(Form.ClockColorSec.Enabled)
        Assert.NotNull(Form.pbTop.Image)
        Assert.Equal("cprog.exe", Form.HomeBtnLink.Text)
        Form.lstHomeButtons.SelectedIndex = 1
        Assert.Equal("b.exe", Form.HomeBtnLink.Text)
        Form.tcConfig.SelectedIndex = 2
        Assert.Equal("3/6", Form.lblNPage.Text)
        Assert.Equal(80, Form.IconWidth.Value)
        Assert.Equal(7, Form.ScrollListNumRows.Value)
    End Sub

    <Fact>
    Public Sub ThemesFontsAndTheDefaultsThatFollowTheTheme()
        ' The themes lie in the program's folder, the one of lorleZo.dll.
        Dim DirProgram As String = Path.GetDirectoryName(GetType(Configurator).Assembly.Location)
        Dim Themes As String = Path.Combine(DirProgram, "themes")
        Directory.CreateDirectory(Path.Combine(Themes, "Dark"))
        Directory.CreateDirectory(Path.Combine(Themes, "Light"))
        Try
            ShowOn()
            Assert.Equal({"Dark", "Light"}, Form.DirGfx.Items.Cast(Of String).OrderBy(Function(t) t))
            Assert.NotEmpty(Form.FontName.Items)
            Form.DirGfx.Text = "Dark"
            Using Yes As New DialogAnswer("Request confirm", DialogResult.Yes)
                Form.tcConfig.SelectedTab = Form.tpHome1
                Form.BackHomeImageDel.PerformClick()
                Assert.Equal(Path.Combine(DirProgram, "themes\Dark\Back.png"), Form.BackHomeImage.Text)
                Form.tcConfig.SelectedTab = Form.tpHome3
                Form.HomeBtnImmDel.PerformClick()
                Assert.Equal(Path.Combine(DirProgram, "themes\Dark\Phone.png"), Form.HomeBtnImm.Text)
                Form.lstHomeButtons.SelectedIndex = 6
                Form.HomeBtnImm.Text = "x.png"
                Form.HomeBtnImmDel.PerformClick()
                Assert.Equal("", Form.HomeBtnImm.Text)
                Form.lstHomeButtons.SelectedIndex = 1
                Form.HomeBtnLink.Text = "x.exe"
                Form.HomeBtnLinkDel.PerformClick()
                Assert.Equal("tmail.exe", Form.HomeBtnLink.Text)
                Assert.True(Yes.Answered)
            End Using
            Using No As New DialogAnswer("Request confirm", DialogResult.No)
                Form.tcConfig.SelectedTab = Form.tpHome1
                Form.TextSignalDel.PerformClick()
                Assert.True(No.Answered)
            End Using
            Assert.Equal("", Form.TextSignal.Text)
        Finally
            Directory.Delete(Themes, True)
        End Try
    End Sub

    <Fact>
    Public Sub AHomeButtonKeepsItsEditInItsSlot()
        Dim NoImage As String = Path.Combine(Path.GetDirectoryName(FilePath), "n.png")
        ShowOn("HomeBtn4Imm=" & NoImage)
        File.WriteAllText(NoImage, "not an image")
        Dim Img As String = Path.Combine(Path.GetDirectoryName(FilePath), "x.png")
        Using Bmp As New Bitmap(4, 4)
            Bmp.Save(Img, Imaging.ImageFormat.Png)
        End Using
        Form.lstHomeButtons.SelectedIndex = 1
        Form.HomeBtnLink.Text = "x.exe"
        Form.HomeBtnImm.Text = Img
        Assert.NotNull(Form.pctHomeBtn.Image)
        Form.lstHomeButtons.SelectedIndex = 2
        Assert.Equal("tmail.exe", Form.HomeBtnLink.Text)
        Assert.Null(Form.pctHomeBtn.Image)
        Form.lstHomeButtons.SelectedIndex = 1
        Assert.Equal("x.exe", Form.HomeBtnLink.Text)
        Assert.NotNull(Form.pctHomeBtn.Image)
        ' A file that is no image gives no preview; the button's fields still load.
        Form.lstHomeButtons.SelectedIndex = 3
        Assert.Null(Form.pctHomeBtn.Image)
        Assert.Equal("tmail.exe", Form.HomeBtnLink.Text)
    End Sub

    <Fact>
    Public Sub SaveWritesTheChangesAndCloses()
        ShowOn("BackIconsImage=" & Path.Combine(Path.GetTempPath(), "i.png"))
        Form.ShowFps.Checked = True
        Form.tcConfig.SelectedTab = Form.tpPrograms1
        Form.BackIconsImageDel.PerformClick()
        Form.lstHomeButtons.SelectedIndex = 4
        Form.HomeBtnLink.Text = "e.exe"
        Using Saved As New DialogAnswer("drateTix 2 Config.", DialogResult.OK), Sure As New DialogAnswer("Request confirm", DialogResult.No)
            Form.mniSave.PerformClick()
            Assert.True(Saved.Answered)
            Assert.False(Sure.Answered)
        End Using
        Assert.False(Form.Visible)
        Dim Lines() As String = File.ReadAllLines(FilePath)
        Assert.Contains("ShowFps=True", Lines)
        Assert.Contains("HomeBtn5Link=e.exe", Lines)
        Assert.Contains("BackIconsImage=", Lines)
        Lines = File.ReadAllLines(FilePath & ".bak")
        Assert.Contains("ShowFps=False", Lines)
        Assert.Contains("HomeBtn5Link=calendar.exe", Lines)
    End Sub

    <Fact>
    Public Sub ExitAnsweredNoKeepsTheFormOpen()
        ShowOn()
        Using Sure As New DialogAnswer("Request confirm", DialogResult.No)
            Form.mniExit.PerformClick()
            Assert.True(Sure.Answered)
        End Using
        Assert.True(Form.Visible)
    End Sub

End Class
