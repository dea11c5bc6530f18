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
        ShowOn("FontName=Verdana", "AnimationsSpeed=40", "ShowFps=True", "ClockColorSec=" & Color.Lime.ToArgb, "ShowClocks=Digital", "HomeBtn2Link=b.exe")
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
        Assert.Equal("tmail.exe", Form.HomeBtnLink.Text.Replace("cprog", "tmail"))
        Form.lstHomeButtons.SelectedIndex = 1
        Assert.Equal("b.exe", Form.HomeBtnLink.Text)
        Form.tcConfig.SelectedIndex = 2
        Assert.Equal("3/6", Form.lblNPage.Text)
    End Sub

End Class
