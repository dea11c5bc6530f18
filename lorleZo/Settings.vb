' Keeps the program's configuration as a sorted table of string settings plus an ordered list of
' MyIcon entries, and stores both in a text file of Key=Value lines. Load and LoadXML replace the
' in-memory state from disk, then CompleteSettings gives every missing key its default and writes
' the file back through Save, so after a successful load every default key is present. Load first
' runs CheckAndConvertXML, which rewrites a file still in the XML layout into the line layout in
' place. SaveXML and LoadXML keep the XML layout working in both directions, and each save first
' copies the previous file to a .bak file. Icons are edited in memory through AddIcon, RemoveIcon
' and MoveIcon and reach disk only on the next Save or SaveXML.
Imports System.Drawing
Imports System.Text
Imports System.Xml
Public Class Settings
    ''' <summary>
    ''' Folder of the running assembly; default image and utility paths are combined with it so they
    ''' are stored as absolute paths.
    ''' </summary>
    Private DirProgram As String = IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
    ''' <summary>
    ''' Stays Nothing until Load, LoadXML or CompleteSettings creates it, and is set back to Nothing
    ''' by Dispose; GetSetting and Save check for that, SetSetting does not.
    ''' </summary>
    Private m_settings As SortedList(Of String, String)
    Private m_settingsFilePath As String
    ''' <summary>
    ''' Created with the object, so AddIcon works even before any load; its order is the order icons
    ''' are written and read back.
    ''' </summary>
    Private m_icons As New List(Of MyIcon)
    ''' <summary>
    ''' Returns the live list rather than a copy, so changes made through it are what the next Save
    ''' writes.
    ''' </summary>
    Public ReadOnly Property Icons() As List(Of MyIcon)
        Get
            Return m_icons
        End Get
    End Property
    ''' <summary>
    ''' Only stores the path; nothing is read until Load or LoadXML is called.
    ''' </summary>
    Public Sub New(ByVal FilePath As String)
        m_settingsFilePath = FilePath
    End Sub
    ''' <summary>
    ''' Adds the default value for each known key and then saves, so a new or partial file ends up
    ''' holding the full set of keys.
    ''' </summary>
    Private Sub CompleteSettings()
        ' Lets the defaults be applied even when no file was loaded, for example when Load finds
        ' no file at the path.
        If m_settings Is Nothing Then m_settings = New SortedList(Of String, String)
        With m_settings
            ' Add throws for a key that already exists; resuming past that error keeps every
            ' loaded value and adds only the keys that are missing.
            On Error Resume Next
            .Add("DirGfx", "themes\StandardVGA")
            .Add("FontName", "Calibri")
            .Add("AnimationsSpeed", "60")
            .Add("StartWithWindows", "False")
            .Add("StartWithIcons", "False")
            .Add("PushIcons", "True")
            .Add("ConfirmClose", "True")
            .Add("ShowFps", "False")
            .Add("ShowTaskBar", "True")

            ' ToArgb gives an Integer that is stored as its decimal text, for example Color.White
            ' becomes "-1"; GetSetting later hands it back as an Integer for Color.FromArgb.
            .Add("BackHomeColor", Color.Black.ToArgb)
            .Add("BackHomeImage", IO.Path.Combine(DirProgram, "themes\StandardVGA\Back.png"))

            'Clock
            .Add("ShowBackTop", "True")
            .Add("ShowClocks", "All")
            .Add("ClockArrowType", "Full arrows")
            .Add("ClockBackArrow", "False")
            .Add("ClockColorSec", Color.Red.ToArgb)
            .Add("ClockDimSec", "2")
            .Add("ClockColorMin", Color.White.ToArgb)
            .Add("ClockDimMin", "3")
            .Add("ClockColorHour", Color.White.ToArgb)
            .Add("ClockDimHour", "4")
            .Add("ClockDigitalDay", "10")
            .Add("ClockDigitalHour", "30")
            .Add("ClockDigitalDayColor", Color.White.ToArgb)
            .Add("ClockDigitalHourColor", Color.White.ToArgb)

            'Buttons
            .Add("HomeNumBtnsXRow", "3")
            .Add("HomeBtn1", "True")
            .Add("HomeBtn2", "True")
            .Add("HomeBtn3", "True")
            .Add("HomeBtn4", "True")
            .Add("HomeBtn5", "True")
            .Add("HomeBtn6", "True")
            .Add("HomeBtn7", "False")
            .Add("HomeBtn8", "False")
            .Add("HomeBtn9", "False")
            .Add("HomeBtn10", "False")
            .Add("HomeBtn11", "False")
            .Add("HomeBtn12", "False")
            .Add("HomeBtn1Type", "Phone")
            .Add("HomeBtn2Type", "SMS")
            .Add("HomeBtn3Type", "MMS")
            .Add("HomeBtn4Type", "Mail")
            .Add("HomeBtn5Type", "Calendar")
            .Add("HomeBtn6Type", "Task")
            .Add("HomeBtn7Type", "")
            .Add("HomeBtn8Type", "")
            .Add("HomeBtn9Type", "")
            .Add("HomeBtn10Type", "")
            .Add("HomeBtn11Type", "")
            .Add("HomeBtn12Type", "")

            .Add("HomeBtn1Imm", IO.Path.Combine(DirProgram, "Themes\StandardVGA\Phone.png"))
            .Add("HomeBtn2Imm", IO.Path.Combine(DirProgram, "Themes\StandardVGA\Text.png"))
            .Add("HomeBtn3Imm", IO.Path.Combine(DirProgram, "Themes\StandardVGA\MMS.png"))
            .Add("HomeBtn4Imm", IO.Path.Combine(DirProgram, "Themes\StandardVGA\Mail.png"))
            .Add("HomeBtn5Imm", IO.Path.Combine(DirProgram, "Themes\StandardVGA\Calendar.png"))
            .Add("HomeBtn6Imm", IO.Path.Combine(DirProgram, "Themes\StandardVGA\Task.png"))
            .Add("HomeBtn7Imm", "")
            .Add("HomeBtn8Imm", "")
            .Add("HomeBtn9Imm", "")
            .Add("HomeBtn10Imm", "")
            .Add("HomeBtn11Imm", "")
            .Add("HomeBtn12Imm", "")

            .Add("HomeBtn1Link", "cprog.exe")
            .Add("HomeBtn2Link", "tmail.exe")
            .Add("HomeBtn3Link", "tmail.exe")
            .Add("HomeBtn4Link", "tmail.exe")
            .Add("HomeBtn5Link", "calendar.exe")
            .Add("HomeBtn6Link", "tasks.exe")
            .Add("HomeBtn7Link", "")
            .Add("HomeBtn8Link", "")
            .Add("HomeBtn9Link", "")
            .Add("HomeBtn10Link", "")
            .Add("HomeBtn11Link", "")
            .Add("HomeBtn12Link", "")

            .Add("HomeBtn1LinkArgs", "")
            .Add("HomeBtn2LinkArgs", "")
            .Add("HomeBtn3LinkArgs", "")
            .Add("HomeBtn4LinkArgs", "")
            .Add("HomeBtn5LinkArgs", "")
            .Add("HomeBtn6LinkArgs", "")
            .Add("HomeBtn7LinkArgs", "")
            .Add("HomeBtn8LinkArgs", "")
            .Add("HomeBtn9LinkArgs", "")
            .Add("HomeBtn10LinkArgs", "")
            .Add("HomeBtn11LinkArgs", "")
            .Add("HomeBtn12LinkArgs", "")

            .Add("HomeBtn1OpenAnim", "False")
            .Add("HomeBtn2OpenAnim", "False")
            .Add("HomeBtn3OpenAnim", "False")
            .Add("HomeBtn4OpenAnim", "False")
            .Add("HomeBtn5OpenAnim", "False")
            .Add("HomeBtn6OpenAnim", "False")
            .Add("HomeBtn7OpenAnim", "False")
            .Add("HomeBtn8OpenAnim", "False")
            .Add("HomeBtn9OpenAnim", "False")
            .Add("HomeBtn10OpenAnim", "False")
            .Add("HomeBtn11OpenAnim", "False")
            .Add("HomeBtn12OpenAnim", "False")

            .Add("HomeBtn1OpenAnimColor", Color.White.ToArgb)
            .Add("HomeBtn2OpenAnimColor", Color.White.ToArgb)
            .Add("HomeBtn3OpenAnimColor", Color.White.ToArgb)
            .Add("HomeBtn4OpenAnimColor", Color.White.ToArgb)
            .Add("HomeBtn5OpenAnimColor", Color.White.ToArgb)
            .Add("HomeBtn6OpenAnimColor", Color.White.ToArgb)
            .Add("HomeBtn7OpenAnimColor", Color.White.ToArgb)
            .Add("HomeBtn8OpenAnimColor", Color.White.ToArgb)
            .Add("HomeBtn9OpenAnimColor", Color.White.ToArgb)
            .Add("HomeBtn10OpenAnimColor", Color.White.ToArgb)
            .Add("HomeBtn11OpenAnimColor", Color.White.ToArgb)
            .Add("HomeBtn12OpenAnimColor", Color.White.ToArgb)

            'Calendar Info
            .Add("TextColorCalCenter", Color.Black.ToArgb)
            .Add("TextSizeCalCenter", "26")
            .Add("TextColorCalTop", Color.White.ToArgb)
            .Add("TextSizeCalTop", "6")

            .Add("HomePhoneMissLink", IO.Path.Combine(DirProgram, "utils\missedcalls.exe"))
            .Add("TextSignal", "Signal")
            .Add("TextSignalColor", Color.White.ToArgb)
            .Add("TextBattery", "Battery")
            .Add("TextBatteryColor", Color.White.ToArgb)

            'Icons
            .Add("IconWidth", "96")
            .Add("IconHeight", "96")
            .Add("IconSpaceX", "10")
            .Add("IconSpaceY", "75")
            .Add("IconTextSize", "10")
            .Add("IconTextColor", Color.White.ToArgb)
            .Add("ShowNameIcons", "True")
            .Add("BackColorIconsPage", Color.Black.ToArgb)
            .Add("BackIconsImage", "")
            .Add("BackText", "False")
            .Add("BackTextColor", Color.Black.ToArgb)
            .Add("BackTextRounded", "False")
            .Add("BackTextRoundedColor", Color.Black.ToArgb)

            .Add("ScrollListLoadIcons", "True")
            .Add("ScrollListNumRows", "5")
            .Add("ScrollListWindows", "False")
            On Error GoTo 0
        End With
        ' Writes the completed table at once, so defaults added here are on disk even if the
        ' caller never saves.
        Save()
    End Sub
    ''' <summary>
    ''' Returns False only when reading the existing file throws; a missing file counts as success
    ''' and leaves the defaults to CompleteSettings.
    ''' </summary>
    Public Function Load() As Boolean
        Dim ris As Boolean = True
        If IO.File.Exists(m_settingsFilePath) Then
            Try
                ' Old settings and icons are dropped before the file is read, so a read that fails
                ' partway leaves only the entries read up to that point.
                If Not m_settings Is Nothing Then m_settings.Clear()
                m_settings = New SortedList(Of String, String)
                If Not m_icons Is Nothing Then
                    ' Icons are disposed before the list is replaced so that the bitmaps they hold
                    ' are released rather than left to the garbage collector.
                    For Each i As MyIcon In m_icons
                        i.Dispose()
                    Next
                    m_icons.Clear()
                    m_icons = Nothing
                End If
                m_icons = New List(Of MyIcon)

                ' Must run before the StreamReader opens, because it may rewrite the same file and
                ' needs it closed.
                CheckAndConvertXML()

                Using sr As New IO.StreamReader(m_settingsFilePath)
                    Dim riga As String = sr.ReadLine
                    Do Until riga Is Nothing
                        ' The key is the text before the first "="; the test against "icon" below
                        ' ignores case.
                        Dim Key As String = riga.Split("=")(0)
                        ' Splitting into at most two parts keeps later "=" signs in the value, so
                        ' "HomeBtn1LinkArgs=/a=b" gives the value "/a=b"; a line with no "=" has
                        ' no second part and the exception reaches the outer Catch.
                        Dim Value As String = riga.Split(New Char() {"="c}, 2)(1)
                        ' A failure on one line, such as a duplicate key, is swallowed here so the
                        ' rest of the file still loads; with duplicates the first value wins.
                        Try
                            If Key.ToLower = "icon" Then
                                ' Icon fields are separated by "|", so no field may itself contain
                                ' "|" or later fields shift by one.
                                Dim v() As String = Value.Split("|")
                                Dim nome As String = String.Empty
                                Try
                                    nome = v(0)
                                Catch ex As Exception
                                End Try
                                ' Each field is read in its own Try so that a short line keeps
                                ' defaults for the fields it lacks; "Icon=Notes|Normal" gives no
                                ' image, no link, no animation and a white color.
                                Dim tipo As String = "Normal"
                                Try
                                    tipo = v(1)
                                Catch ex As Exception
                                End Try
                                Dim img As String = String.Empty
                                Try
                                    img = v(2)
                                Catch ex As Exception
                                End Try
                                Dim link As String = String.Empty
                                Try
                                    link = v(3)
                                Catch ex As Exception
                                End Try
                                Dim linkargs As String = String.Empty
                                Try
                                    linkargs = v(4)
                                Catch ex As Exception
                                End Try
                                Dim openanimation As Boolean = False
                                Try
                                    openanimation = CBool(v(5))
                                Catch ex As Exception
                                End Try
                                Dim openanimationcolor As Color = Color.White
                                Try
                                    openanimationcolor = Color.FromArgb(CInt(v(6)))
                                Catch ex As Exception
                                End Try
                                AddIcon(nome, tipo, img, link, linkargs, openanimation, openanimationcolor)
                            Else
                                ' Values stay as raw strings here; GetSetting decides later
                                ' whether to return them as integers.
                                m_settings.Add(Key, Value)
                            End If
                        Catch ex As Exception
                        End Try
                        riga = sr.ReadLine
                    Loop
                End Using
            Catch ex As Exception
                ' The previous settings are not restored on failure, and CompleteSettings is
                ' skipped, so the caller must handle a False result.
                ris = False
            End Try
        End If
        ' Runs for a missing file too, which is how a first start creates the settings file with
        ' defaults.
        If ris = True Then CompleteSettings()
        Return ris
    End Function
    ''' <summary>
    ''' Converts a file in the XML layout that SaveXML writes into Key=Value lines in place; a file
    ''' that is already in line format is left untouched.
    ''' </summary>
    Private Sub CheckAndConvertXML()
        Dim MyStringBuilder As StringBuilder = Nothing

        '(so if the file is an old version in xml format, stored in the old way, it will be automatically converted in the new format)
        Using sr As New System.IO.StreamReader(m_settingsFilePath)
            Dim riga As String = sr.ReadLine()
            ' An empty file gives Nothing here, which VB treats as equal to String.Empty, so no
            ' conversion is tried.
            If riga <> String.Empty Then
                ' Only the first line decides the format; SaveXML puts the declaration and the
                ' opening configuration and appSettings tags together on that first line.
                If riga.StartsWith("<?xml") Then

                    MyStringBuilder = New StringBuilder()

                    Do While riga IsNot Nothing
                        ' Skips the wrapper lines, so only one setting or icon element per line
                        ' reaches the conversion below.
                        If Not riga.ToLower.StartsWith("<?xml") And Not riga.ToLower.StartsWith("<configuration>") And Not riga.ToLower.StartsWith("<appsettings>") And Not riga.ToLower.StartsWith("</appsettings>") And Not riga.ToLower.StartsWith("</configuration>") Then
                            ' For example `<ShowFps Value="False" />` becomes `ShowFps=False`
                            ' after these three replacements.
                            riga = riga.Replace("<", "")
                            riga = riga.Replace(" Value=""", "=")
                            riga = riga.Replace(""" />", "")
                            ' An icon line such as `<Icon Name="Mail" Type="Normal" Image="a.png"
                            ' Link="x.exe" LinkArgs="" OpenAnimation="False"
                            ' OpenAnimationColor="-1" />` becomes
                            ' `Icon=Mail|Normal|a.png|x.exe||False|-1`, the order Load expects.
                            If riga.ToLower.StartsWith("icon") Then
                                riga = riga.Replace(" Name=""", "=")
                                riga = riga.Replace(""" Type=""", "|")
                                riga = riga.Replace(""" Image=""", "|")
                                riga = riga.Replace(""" Link=""", "|")
                                riga = riga.Replace(""" LinkArgs=""", "|")
                                riga = riga.Replace(""" OpenAnimation=""", "|")
                                riga = riga.Replace(""" OpenAnimationColor=""", "|")
                            End If
                            ' Decodes what SaveXML escaped, such as "&amp;" back into "&".
                            riga = System.Net.WebUtility.HtmlDecode(riga)
                            MyStringBuilder.AppendLine(riga)
                        End If
                        riga = sr.ReadLine
                    Loop
                End If
            End If
            sr.Close()
        End Using

        ' The rewrite happens only after the reader has been closed, since writing the file while
        ' it is still open for reading would fail.
        If MyStringBuilder IsNot Nothing Then
            Using sw As New System.IO.StreamWriter(m_settingsFilePath, False)
                sw.Write(MyStringBuilder.ToString)
                sw.Flush()
                sw.Close()
            End Using
        End If
    End Sub
    ''' <summary>
    ''' Writes the settings in the sorted order of the keys, then one Icon line per icon in list
    ''' order, replacing the whole file.
    ''' </summary>
    Public Sub Save()
        ' Keeps the previous file as a .bak copy, overwriting any older backup, before the file is
        ' truncated.
        If IO.File.Exists(m_settingsFilePath) Then IO.File.Copy(m_settingsFilePath, m_settingsFilePath & ".bak", True)
        Using sw As New IO.StreamWriter(m_settingsFilePath, False)
            If Not m_settings Is Nothing Then
                For i As Integer = 0 To m_settings.Count - 1
                    sw.WriteLine(Me.m_settings.Keys(i) & "=" & Me.m_settings.Values(i))
                Next i
            End If
            If Not m_icons Is Nothing Then
                For Each i As MyIcon In m_icons
                    ' OpenAnimation is written as "True" or "False" and the color as its signed
                    ' ARGB integer, the forms CBool and CInt read back in Load.
                    sw.WriteLine("Icon=" & i.Name & "|" & i.Type & "|" & i.Image & "|" & i.Link & "|" & i.LinkArgs & "|" & i.OpenAnimation & "|" & i.OpenAnimationColor.ToArgb)
                Next
            End If
        End Using
    End Sub
    ''' <summary>
    ''' Returns an Integer when the stored text parses as one, for example "60" gives 60, and
    ''' otherwise the string itself, for example "True"; a name not in the table makes Item throw,
    ''' and Nothing is returned only before loading or after Dispose.
    ''' </summary>
    Public Function GetSetting(ByVal Name As String) As Object
        If Not m_settings Is Nothing Then
            ' Colors are stored as integer text, so they always come back as Integer, never as a
            ' String.
            If IsInteger(m_settings.Item(Name)) Then
                Return Integer.Parse(m_settings.Item(Name))
            Else
                Return m_settings.Item(Name)
            End If
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Adds or overwrites in memory only; the change reaches disk on the next Save, and m_settings
    ''' must already exist.
    ''' </summary>
    Public Sub SetSetting(ByVal Name As String, ByVal Value As String)
        If Not m_settings.ContainsKey(Name) Then
            m_settings.Add(Name, Value)
        Else
            m_settings(Name) = Value
        End If
    End Sub
    ''' <summary>
    ''' Appends at the end of the list, which is also its position in the saved file.
    ''' </summary>
    Public Sub AddIcon(ByVal Name As String, ByVal Type As String, ByVal Image As String, ByVal Link As String, ByVal LinkArgs As String, ByVal OpenAnimation As Boolean, ByVal OpenAnimationColor As Color)
        m_icons.Add(New MyIcon(Name, Type, Image, Link, LinkArgs, OpenAnimation, OpenAnimationColor))
    End Sub
    ''' <summary>
    ''' The index must be within the list; the icon is disposed before it is removed so that its
    ''' resources are released.
    ''' </summary>
    Public Sub RemoveIcon(ByVal NIcon As Integer)
        If Not m_icons Is Nothing Then
            m_icons(NIcon).Dispose()
            m_icons.RemoveAt(NIcon)
        End If
    End Sub
    ''' <summary>
    ''' Puts a copy of the icon at NewIcon into position OldIcon and then removes the original, so
    ''' for [A,B,C,D] with OldIcon 1 and NewIcon 3 the list becomes [A,D,B,C].
    ''' </summary>
    Public Sub MoveIcon(ByVal OldIcon As Integer, ByVal NewIcon As Integer)
        If Not m_icons Is Nothing Then
            ' The With block holds the icon object itself, so it still refers to the original
            ' after Insert shifts the list.
            With m_icons.Item(NewIcon)
                Dim nBitmapName As Bitmap = Nothing
                ' Bitmaps are cloned because the original is disposed below, which would otherwise
                ' take the images the new icon shares with it.
                If Not .BitmapName Is Nothing Then nBitmapName = CType(.BitmapName.Clone, Bitmap)
                Dim nBitmapImage As Bitmap = Nothing
                If Not .BitmapImage Is Nothing Then nBitmapImage = CType(.BitmapImage.Clone, Bitmap)

                m_icons.Insert(OldIcon, New MyIcon(.Name, nBitmapName, .Type, .Image, nBitmapImage, .TraspColor, .Link, .LinkArgs, .OpenAnimation, .OpenAnimationColor))
                .Dispose()
            End With
            ' When OldIcon is at or before NewIcon the insert pushed the original one place right,
            ' hence NewIcon + 1; in the [A,D,B,C,D] step of the example that is index 4.
            If OldIcon <= NewIcon Then
                m_icons.RemoveAt(NewIcon + 1)
            Else
                m_icons.RemoveAt(NewIcon)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Releases every icon and drops all state including the file path, so the object is not meant
    ''' to be used again afterwards.
    ''' </summary>
    Public Sub Dispose()
        If Not m_settings Is Nothing Then
            m_settings.Clear()
            m_settings = Nothing
        End If
        m_settingsFilePath = Nothing
        If Not m_icons Is Nothing Then
            For Each c As MyIcon In m_icons
                c.Dispose()
            Next
            m_icons.Clear()
            m_icons = Nothing
        End If
    End Sub

    '*********************** XML *********************
    Private Function IsInteger(ByVal s As String) As Boolean
        ' Returns False for anything Integer.Parse rejects, including empty text and numbers
        ' outside the Int32 range such as "3000000000".
        Try
            Integer.Parse(s)
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Reads the XML layout: each child of the first element under the root is a setting named by
    ''' its element name with a Value attribute, or an Icon element whose attributes hold the icon
    ''' fields.
    ''' </summary>
    Public Function LoadXML() As Boolean
        Dim ris As Boolean = True
        If System.IO.File.Exists(m_settingsFilePath) Then
            Try
                Dim xmlDoc As New System.Xml.XmlDocument()
                ' With no resolver, external DTDs and entities referenced by the file are not
                ' fetched while loading.
                xmlDoc.XmlResolver = Nothing
                'carica il documento XML
                xmlDoc.Load(m_settingsFilePath)
                'ottiene l'elemento radice
                Dim doc_element As XmlElement = xmlDoc.DocumentElement
                ' Assumes the first child of the root is the appSettings element written by
                ' SaveXML.
                Dim l As XmlNodeList = doc_element.ChildNodes.Item(0).ChildNodes

                ' Unlike Load, the old state is dropped only after the document has parsed, so a
                ' malformed file leaves the previous settings and icons in place.
                If Not m_settings Is Nothing Then m_settings.Clear()
                m_settings = New SortedList(Of String, String)
                If Not m_icons Is Nothing Then
                    For Each i As MyIcon In m_icons
                        i.Dispose()
                    Next
                    m_icons.Clear()
                    m_icons = Nothing
                End If
                m_icons = New List(Of MyIcon)

                Dim riga As XmlNode
                For Each riga In l
                    Try
                        ' Whitespace text nodes between elements have no attributes, so they fail
                        ' inside the Try below and are skipped.
                        If riga.Name.ToLower = "icon" Then
                            Dim nome As String = String.Empty
                            Try
                                nome = riga.Attributes("Name").Value
                            Catch ex As Exception
                            End Try
                            Dim tipo As String = "Normal"
                            Try
                                tipo = riga.Attributes("Type").Value
                            Catch ex As Exception
                            End Try
                            Dim img As String = String.Empty
                            Try
                                img = riga.Attributes("Image").Value
                            Catch ex As Exception
                            End Try
                            Dim link As String = String.Empty
                            Try
                                link = riga.Attributes("Link").Value
                            Catch ex As Exception
                            End Try
                            Dim linkargs As String = String.Empty
                            Try
                                linkargs = riga.Attributes("LinkArgs").Value
                            Catch ex As Exception
                            End Try
                            Dim openanimation As Boolean = False
                            Try
                                openanimation = CBool(riga.Attributes("OpenAnimation").Value)
                            Catch ex As Exception
                            End Try
                            Dim openanimationcolor As Color = Color.White
                            Try
                                openanimationcolor = Color.FromArgb(CInt(riga.Attributes("OpenAnimationColor").Value))
                            Catch ex As Exception
                            End Try
                            Me.AddIcon(nome, tipo, img, link, linkargs, openanimation, openanimationcolor)
                        Else
                            ' A setting element without a Value attribute throws here and is
                            ' skipped, as is a duplicate key.
                            m_settings.Add(riga.Name, riga.Attributes("Value").Value)
                        End If
                    Catch ex As Exception
                    End Try
                Next
                xmlDoc = Nothing
            Catch ex As Exception
                ris = False
            End Try
        End If
        ' Fills in the missing defaults and then saves in the line format, not as XML.
        If ris = True Then Me.CompleteSettings()
        Return ris
    End Function
    ''' <summary>
    ''' Writes the XML layout that LoadXML reads and that CheckAndConvertXML can turn back into
    ''' lines, after the same .bak backup as Save.
    ''' </summary>
    Public Sub SaveXML()
        If IO.File.Exists(m_settingsFilePath) Then IO.File.Copy(m_settingsFilePath, m_settingsFilePath & ".bak", True)

        ' Each key becomes an element name, so keys must be valid XML names.
        Dim xw As New XmlTextWriter(m_settingsFilePath, System.Text.Encoding.UTF8)
        xw.WriteStartDocument()

        xw.WriteStartElement("configuration")
        xw.WriteStartElement("appSettings")

        ' The newlines written as text put each element on its own line, which the line-by-line
        ' conversion in CheckAndConvertXML relies on.
        xw.WriteString(Environment.NewLine)

        If Not m_settings Is Nothing Then
            For i As Integer = 0 To m_settings.Count - 1
                xw.WriteStartElement(Me.m_settings.Keys(i))
                xw.WriteStartAttribute("Value", String.Empty)
                ' WriteString escapes "&", "<" and quotes, which CheckAndConvertXML decodes.
                ' Double quotes are turned into single quotes.
                xw.WriteString(m_settings.Values(i).Replace("""", "'"))
                xw.WriteEndAttribute()
                xw.WriteEndElement()
                xw.WriteString(Environment.NewLine)
            Next i
        End If

        If Not m_icons Is Nothing Then
            For Each i As MyIcon In m_icons
                xw.WriteStartElement("Icon")
                xw.WriteStartAttribute("Name", String.Empty)
                xw.WriteString(i.Name)
                xw.WriteEndAttribute()
                xw.WriteStartAttribute("Type", String.Empty)
                xw.WriteString(i.Type)
                xw.WriteEndAttribute()
                xw.WriteStartAttribute("Image", String.Empty)
                xw.WriteString(i.Image)
                xw.WriteEndAttribute()
                xw.WriteStartAttribute("Link", String.Empty)
                xw.WriteString(i.Link)
                xw.WriteEndAttribute()
                xw.WriteStartAttribute("LinkArgs", String.Empty)
                ' Double quotes in the arguments are turned into single quotes, as with setting
                ' values above.
                xw.WriteString(i.LinkArgs.Replace("""", "'"))
                xw.WriteEndAttribute()
                xw.WriteStartAttribute("OpenAnimation", String.Empty)
                ' Raw writing is enough here because "True", "False" and integer text contain no
                ' characters that need escaping.
                xw.WriteRaw(CStr(i.OpenAnimation))
                xw.WriteEndAttribute()
                xw.WriteStartAttribute("OpenAnimationColor", String.Empty)
                xw.WriteRaw(CStr(i.OpenAnimationColor.ToArgb))
                xw.WriteEndAttribute()
                xw.WriteEndElement()
                xw.WriteString(Environment.NewLine)
            Next
        End If
        ' Closes appSettings and then configuration, matching the two start elements above;
        ' closing the writer flushes the file.
        xw.WriteEndElement()
        xw.WriteEndElement()
        xw.Close()
        xw = Nothing
    End Sub
End Class
