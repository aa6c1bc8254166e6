' Stand-in for the CAD host's .NET API, namespace Colors: written from the plug-in's calls; the host
' itself is not rebuilt.
Namespace ZwSoft.ZwCAD.Colors

    Public Enum ColorMethod
        ByLayer
        ByBlock
        ByColor
        ByAci
    End Enum

    ''' <summary>
    ''' An object's colour: ByLayer (index 256), ByBlock (index 0), an index colour, or a true colour
    ''' that may carry a colour book's name.
    ''' </summary>
    Public Class Color
        Private m_Method As ColorMethod
        Private m_Index As Short
        Private m_Rgb As System.Drawing.Color
        Private m_BookName As String = ""
        Private m_ColorName As String = ""

        ''' <summary>
        ''' Screen colours of the indices 1 to 7; the stand-in shows every other index as gray.
        ''' </summary>
        Private Shared ReadOnly s_IndexRgb() As Integer = {&HFF0000, &HFFFF00, &HFF00, &HFFFF, &HFF, &HFF00FF, &HFFFFFF}

        Private Sub New()
        End Sub

        ''' <summary>
        ''' 0 gives ByBlock, 256 ByLayer, and 1 to 255 an index colour.
        ''' </summary>
        Public Shared Function FromColorIndex(index As Short) As Color
            Dim c As New Color
            c.m_Index = index
            If index = 0 Then
                c.m_Method = ColorMethod.ByBlock
            ElseIf index = 256 Then
                c.m_Method = ColorMethod.ByLayer
            Else
                c.m_Method = ColorMethod.ByAci
            End If
            Dim rgb As Integer = &H808080
            If index >= 1 And index <= 7 Then rgb = s_IndexRgb(index - 1)
            c.m_Rgb = System.Drawing.Color.FromArgb(255, System.Drawing.Color.FromArgb(rgb))
            Return c
        End Function

        ''' <summary>
        ''' A true colour; with a book name it is that book's colour colorName.
        ''' </summary>
        Public Shared Function FromRgb(red As Byte, green As Byte, blue As Byte, Optional bookName As String = "", Optional colorName As String = "") As Color
            Dim c As New Color
            c.m_Method = ColorMethod.ByColor
            c.m_Rgb = System.Drawing.Color.FromArgb(red, green, blue)
            c.m_BookName = bookName
            c.m_ColorName = colorName
            Return c
        End Function

        Public ReadOnly Property ColorMethod As ColorMethod
            Get
                Return m_Method
            End Get
        End Property

        Public ReadOnly Property ColorIndex As Short
            Get
                Return m_Index
            End Get
        End Property

        Public ReadOnly Property Red As Byte
            Get
                Return m_Rgb.R
            End Get
        End Property

        Public ReadOnly Property Green As Byte
            Get
                Return m_Rgb.G
            End Get
        End Property

        Public ReadOnly Property Blue As Byte
            Get
                Return m_Rgb.B
            End Get
        End Property

        Public ReadOnly Property HasBookName As Boolean
            Get
                Return m_BookName <> ""
            End Get
        End Property

        Public ReadOnly Property BookName As String
            Get
                Return m_BookName
            End Get
        End Property

        Public ReadOnly Property ColorName As String
            Get
                Return m_ColorName
            End Get
        End Property

        ''' <summary>
        ''' Made from its ARGB value, so Name is the hexadecimal form, e.g. "ffff0000".
        ''' </summary>
        Public ReadOnly Property ColorValue As System.Drawing.Color
            Get
                Return m_Rgb
            End Get
        End Property
    End Class

End Namespace
