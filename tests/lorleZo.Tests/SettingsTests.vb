Imports System.IO

Public Class SettingsTests

    Private ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        Directory.CreateDirectory(Dir)
    End Sub

    <Fact>
    Public Sub LoadOfAMissingFileWritesTheDefaults()
        Dim FilePath As String = Path.Combine(Dir, "Settings.dat")
        Dim St As New Settings(FilePath)
        Assert.True(St.Load())
        Assert.True(File.Exists(FilePath))
        Assert.Equal(60, St.GetSetting("AnimationsSpeed"))
        ' The default paths lie in the program's folder, the one of lorleZo.dll.
        Dim DirProgram As String = Path.GetDirectoryName(GetType(Settings).Assembly.Location)
        Assert.Equal(Path.Combine(DirProgram, "themes\StandardVGA\Back.png"), St.GetSetting("BackHomeImage"))
    End Sub

End Class
