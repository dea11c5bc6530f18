Imports System.IO

Public Class SettingsTests

    Private ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly FilePath As String = Path.Combine(Dir, "Settings.dat")

    Public Sub New()
        Directory.CreateDirectory(Dir)
    End Sub

    ''' <summary>
    ''' Checks an icon's fields in the order an Icon= line holds them.
    ''' </summary>
    Private Sub AssertIcon(ByVal Icon As MyIcon, ByVal Name As String, ByVal Type As String, ByVal Image As String, ByVal Link As String, ByVal LinkArgs As String, ByVal OpenAnimation As Boolean, ByVal OpenAnimationColor As Color)
        Assert.Equal({Name, Type, Image, Link, LinkArgs}, {Icon.Name, Icon.Type, Icon.Image, Icon.Link, Icon.LinkArgs})
        Assert.Equal(OpenAnimation, Icon.OpenAnimation)
        Assert.Equal(OpenAnimationColor.ToArgb, Icon.OpenAnimationColor.ToArgb)
    End Sub

    <Fact>
    Public Sub LoadOfAMissingFileWritesTheDefaults()
        Dim St As New Settings(FilePath)
        Assert.True(St.Load())
        Assert.True(File.Exists(FilePath))
        Assert.Equal(60, St.GetSetting("AnimationsSpeed"))
        ' The default paths lie in the program's folder, the one of lorleZo.dll.
        Dim DirProgram As String = Path.GetDirectoryName(GetType(Settings).Assembly.Location)
        Assert.Equal(Path.Combine(DirProgram, "themes\StandardVGA\Back.png"), St.GetSetting("BackHomeImage"))
    End Sub

    <Fact>
    Public Sub LoadReadsKeyValueAndIconLines()
        Dim Img As String = Path.Combine(Dir, "m.png")
        Using Bmp As New Bitmap(2, 2)
            Bmp.Save(Img, Imaging.ImageFormat.Png)
        End Using
        File.WriteAllLines(FilePath, {"FontName=Tahoma", "TextSignal=a=b", "FontName=Arial", "Icon=Mail|SMS|" & Img & "|tmail.exe|-s|True|" & Color.Red.ToArgb, "Icon=Notes"})
        Dim St As New Settings(FilePath)
        Assert.True(St.Load())
        Assert.Equal("Tahoma", St.GetSetting("FontName"))
        Assert.Equal("a=b", St.GetSetting("TextSignal"))
        AssertIcon(St.Icons(0), "Mail", "SMS", Img, "tmail.exe", "-s", True, Color.Red)
        AssertIcon(St.Icons(1), "Notes", "Normal", "", "", "", False, Color.White)
        ' Missing keys are completed with the defaults, and the file is rewritten with them.
        Assert.Equal(5, St.GetSetting("ScrollListNumRows"))
        Assert.Contains("ScrollListNumRows=5", File.ReadAllLines(FilePath))

        File.WriteAllLines(FilePath, {"FontName=Tahoma", "no equals sign"})
        Assert.False(New Settings(FilePath).Load())
    End Sub

    ''' <summary>
    ''' Defaults loaded, then FontName changed to Arial and the icon "Calls" added, with "<" and "&"
    ''' in its arguments.
    ''' </summary>
    Private Function Edited() As Settings
        Dim St As New Settings(FilePath)
        St.Load()
        St.SetSetting("FontName", "Arial")
        St.AddIcon("Calls", "Phone", "", "cprog.exe", "-n <1> & 2", True, Color.Blue)
        Return St
    End Function

    ''' <summary>
    ''' Checks that St holds what Edited set.
    ''' </summary>
    Private Sub AssertEdited(ByVal St As Settings)
        Assert.Equal("Arial", St.GetSetting("FontName"))
        Assert.Equal(96, St.GetSetting("IconWidth"))
        AssertIcon(St.Icons.Single(), "Calls", "Phone", "", "cprog.exe", "-n <1> & 2", True, Color.Blue)
    End Sub

    <Fact>
    Public Sub SaveKeepsABackupAndIconsComeBack()
        Edited().Save()
        Assert.Contains("FontName=Calibri", File.ReadAllLines(FilePath & ".bak"))
        Dim Again As New Settings(FilePath)
        Assert.True(Again.Load())
        AssertEdited(Again)
    End Sub

    <Fact>
    Public Sub TheXmlFormatIsReadAndConverted()
        Dim St As Settings = Edited()
        St.SaveXML()
        Assert.StartsWith("<?xml", File.ReadAllText(FilePath))
        Dim FromXml As New Settings(FilePath)
        Assert.True(FromXml.LoadXML())
        AssertEdited(FromXml)

        ' LoadXML saved the file as key=value lines, so it is written as XML again.
        St.SaveXML()
        Dim Converted As New Settings(FilePath)
        Assert.True(Converted.Load())
        Assert.Contains("FontName=Arial", File.ReadAllLines(FilePath))
        AssertEdited(Converted)
    End Sub

    <Fact>
    Public Sub GetSettingAndSetSetting()
        Dim St As New Settings(FilePath)
        St.Load()
        Assert.IsType(Of Integer)(St.GetSetting("IconWidth"))
        Assert.Equal("False", St.GetSetting("ShowFps"))
        St.SetSetting("NewKey", "x")
        St.SetSetting("FontName", "Arial")
        Assert.Equal("x", St.GetSetting("NewKey"))
        Assert.Equal("Arial", St.GetSetting("FontName"))
    End Sub

    <Fact>
    Public Sub IconsMoveAndRemove()
        Dim Names = Function(St As Settings) St.Icons.Select(Function(i) i.Name).ToArray()
        Dim Make = Function()
                       Dim St As New Settings(FilePath)
                       For Each n As String In {"A", "B", "C", "D"}
                           St.AddIcon(n, "", "", "", "", False, Color.White)
                       Next
                       Return St
                   End Function
        Dim Down As Settings = Make()
        Down.MoveIcon(1, 3)
        Assert.Equal({"A", "D", "B", "C"}, Names(Down))
        Down.RemoveIcon(1)
        Assert.Equal({"A", "B", "C"}, Names(Down))
        Dim Up As Settings = Make()
        Up.MoveIcon(3, 1)
        Assert.Equal({"A", "C", "B", "D"}, Names(Up))
        ' An icon moved onto its own slot stays as it was.
        Up.MoveIcon(2, 2)
        Assert.Equal({"A", "C", "B", "D"}, Names(Up))

        ' The top-left pixel of an icon's image is its transparent colour.
        Dim Img As String = Path.Combine(Dir, "t.png")
        Using Bmp As New Bitmap(2, 2)
            Bmp.SetPixel(0, 0, Color.Lime)
            Bmp.Save(Img, Imaging.ImageFormat.Png)
        End Using
        Assert.Equal(Color.Lime.ToArgb, New MyIcon("T", "", Img, "", "", False, Color.White).TraspColor.ToArgb)
        Assert.Equal("", New MyIcon("T", "", Path.Combine(Dir, "none.png"), "", "", False, Color.White).Image)
    End Sub

End Class
