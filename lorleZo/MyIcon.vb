' Holds one icon's settings: name and type text, an image path with the bitmap loaded from it, a
' colour sampled from that bitmap, a link with arguments, open-animation settings and two
' rectangles. Loading a path, through the first constructor or the Image setter, opens the bitmap
' only if the file exists and records its top-left pixel in TraspColor; otherwise path, bitmap and
' colour are reset. Dispose releases both bitmaps the instance references, including ones a caller
' supplied.
Imports System.Drawing

Public Class MyIcon

    Private m_Name As String
    Private m_BitmapName As System.Drawing.Bitmap
    Private m_Type As String
    Private m_Image As String
    Private m_BitmapImage As System.Drawing.Bitmap
    ''' <summary>
    ''' Top-left pixel of the bitmap whenever one is loaded or assigned; the default, empty Color
    ''' after an empty or missing path.
    ''' </summary>
    Private m_TraspColor As System.Drawing.Color
    Private m_Link As String
    Private m_LinkArgs As String
    Private m_OpenAnimation As Boolean
    Private m_OpenAnimationColor As System.Drawing.Color
    Private m_Position As System.Drawing.Rectangle
    Private m_MovePosition As System.Drawing.Rectangle

    Public Property Name() As String
        Get
            Return m_Name
        End Get
        Set(ByVal value As String)
            m_Name = value
        End Set
    End Property

    Public Property BitmapName() As System.Drawing.Bitmap
        Get
            Return m_BitmapName
        End Get
        Set(ByVal value As System.Drawing.Bitmap)
            m_BitmapName = value
        End Set
    End Property

    Public Property Type() As String
        Get
            Return m_Type
        End Get
        Set(ByVal value As String)
            m_Type = value
        End Set
    End Property

    Public Property Image() As String
        Get
            Return m_Image
        End Get
        Set(ByVal value As String)
            ' The old bitmap is released first, so an empty or missing path leaves no bitmap; New
            ' Bitmap throws if the file is not a readable image, and then Image keeps its previous
            ' text while the bitmap stays Nothing.
            If Not m_BitmapImage Is Nothing Then m_BitmapImage.Dispose() : m_BitmapImage = Nothing
            If Not value = String.Empty Then
                If (IO.File.Exists(value)) Then
                    m_BitmapImage = New Bitmap(value)
                    m_TraspColor = m_BitmapImage.GetPixel(0, 0)
                    m_Image = value
                Else
                    m_BitmapImage = Nothing
                    m_TraspColor = Nothing
                    m_Image = String.Empty
                End If
            Else
                m_BitmapImage = Nothing
                m_TraspColor = Nothing
                m_Image = String.Empty
            End If
        End Set
    End Property

    Public Property BitmapImage() As System.Drawing.Bitmap
        Get
            Return m_BitmapImage
        End Get
        Set(ByVal value As System.Drawing.Bitmap)
            ' Unlike the Image setter, this neither disposes the replaced bitmap nor changes
            ' Image; assigning Nothing keeps the last TraspColor.
            m_BitmapImage = value
            If Not m_BitmapImage Is Nothing Then m_TraspColor = m_BitmapImage.GetPixel(0, 0)
        End Set
    End Property

    Public Property TraspColor() As System.Drawing.Color
        Get
            Return m_TraspColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            m_TraspColor = value
        End Set
    End Property

    Public Property Link() As String
        Get
            Return m_Link
        End Get
        Set(ByVal value As String)
            m_Link = value
        End Set
    End Property

    Public Property LinkArgs() As String
        Get
            Return m_LinkArgs
        End Get
        Set(ByVal value As String)
            m_LinkArgs = value
        End Set
    End Property

    Public Property OpenAnimation() As Boolean
        Get
            Return m_OpenAnimation
        End Get
        Set(ByVal value As Boolean)
            m_OpenAnimation = value
        End Set
    End Property

    Public Property OpenAnimationColor() As System.Drawing.Color
        Get
            Return m_OpenAnimationColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            m_OpenAnimationColor = value
        End Set
    End Property

    Public Property Position() As System.Drawing.Rectangle
        Get
            Return m_Position
        End Get
        Set(ByVal value As System.Drawing.Rectangle)
            m_Position = value
        End Set
    End Property

    Public Property MovePosition() As System.Drawing.Rectangle
        Get
            Return m_MovePosition
        End Get
        Set(ByVal value As System.Drawing.Rectangle)
            m_MovePosition = value
        End Set
    End Property

    Public Sub New(ByVal Nam As String, ByVal Typ As String, ByVal Ima As String, ByVal Lnk As String, ByVal LnkArgs As String, ByVal OpA As Boolean, ByVal OpAColor As Color)

        m_Name = Nam
        ' An empty type becomes "Normal"; a Nothing Typ also equals String.Empty in Visual Basic
        ' and gets the same default.
        If Not Typ = String.Empty Then
            m_Type = Typ
        Else
            m_Type = "Normal"
        End If
        If Not Ima = String.Empty Then
            If (IO.File.Exists(Ima)) Then
                m_BitmapImage = New Bitmap(Ima)
                m_TraspColor = m_BitmapImage.GetPixel(0, 0)
                m_Image = Ima
            Else
                m_BitmapImage = Nothing
                m_TraspColor = Nothing
                m_Image = String.Empty
            End If
        Else
            m_BitmapImage = Nothing
            m_TraspColor = Nothing
            m_Image = String.Empty
        End If
        m_Link = Lnk
        m_LinkArgs = LnkArgs
        m_OpenAnimation = OpA
        m_OpenAnimationColor = OpAColor

    End Sub

    ''' <summary>
    ''' Every field is taken as given, with no file check or type default; the bitmaps are stored by
    ''' reference, so this instance shares them with the caller and its Dispose will release them.
    ''' </summary>
    Public Sub New(ByVal Nam As String, ByVal bmpNam As Drawing.Bitmap, ByVal Typ As String, ByVal Ima As String, ByVal bmpIma As Drawing.Bitmap, ByVal TranspCol As Drawing.Color, ByVal Lnk As String, ByVal LnkArgs As String, ByVal OpA As Boolean, ByVal OpAColor As Drawing.Color)

        m_Name = Nam
        m_BitmapName = bmpNam
        m_Type = Typ
        m_Image = Ima
        m_BitmapImage = bmpIma
        m_TraspColor = TranspCol
        m_Link = Lnk
        m_LinkArgs = LnkArgs
        m_OpenAnimation = OpA
        m_OpenAnimationColor = OpAColor

    End Sub

    ''' <summary>
    ''' Releases both bitmaps and resets the other fields, OpenAnimation to False and the colours to
    ''' default; Position and MovePosition are left unchanged.
    ''' </summary>
    Public Overloads Sub Dispose()

        m_Name = Nothing
        If Not m_BitmapName Is Nothing Then m_BitmapName.Dispose() : m_BitmapName = Nothing
        m_Type = Nothing
        m_Image = Nothing
        If Not m_BitmapImage Is Nothing Then m_BitmapImage.Dispose() : m_BitmapImage = Nothing
        m_TraspColor = Nothing
        m_Link = Nothing
        m_LinkArgs = Nothing
        m_OpenAnimation = Nothing
        m_OpenAnimationColor = Nothing

    End Sub

End Class
