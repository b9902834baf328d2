' Describes fonts and colours in a form the XML serializer can write, and turns them into
' System.Drawing fonts. Constructing NSD_FontInfo scans the installed font families and keeps the
' names of those that offer a regular style; UseFontNameList exposes that array, and Dispose drops
' it. The nested NSDFontInfo holds one font's settings. IsEqualFont compares it with another
' NSDFontInfo or a Font, and GetFont builds a new Font from it. Its colour is held twice:
' FontColor is skipped by XmlIgnore, while File_FontColor, a FileColor of four bytes, is the one
' written to XML.
Imports System
Imports System.Xml.Serialization

Partial Public Class NSDClass
    ''' <summary>
    ''' フォントを扱うクラス
    ''' </summary>
    ''' <remarks></remarks>
    <XmlRoot("N_FontI")>
    Public Class NSD_FontInfo
        Implements IDisposable

        ''' <summary>
        ''' システムで利用できるフォント名の一覧
        ''' </summary>
        ''' <remarks></remarks>
        Private Str_UseInstalledFontCollection_FontName As String() = Nothing

        ''' <summary>
        ''' フォントクラス
        ''' </summary>
        ''' <remarks></remarks>
        <XmlRoot("NFI_NTFI")>
        Public Class NSDFontInfo
            Implements System.ICloneable

            ''' <summary>
            ''' フォント名
            ''' </summary>
            ''' <remarks></remarks>
            <XmlElement("FontName")>
            Public FontName As String = GetMenuFontName()

            ''' <summary>
            ''' Runs as the FontName field initializer, so every new NSDFontInfo starts with the
            ''' current menu font's name. This includes the instances the XML serializer creates
            ''' through the parameterless constructor, where a stored FontName then overwrites it.
            ''' The Using block disposes the Font obtained from SystemInformation.MenuFont once its
            ''' name has been read.
            ''' </summary>
            Private Shared Function GetMenuFontName() As String
                Using MenuFont As System.Drawing.Font = System.Windows.Forms.SystemInformation.MenuFont
                    Return MenuFont.Name
                End Using
            End Function

            ''' <summary>
            ''' フォントサイズ
            ''' </summary>
            ''' <remarks></remarks>
            <XmlElement("FontSize")>
            Public FontSize As Single = 12.0

            ''' <summary>
            ''' Bold
            ''' </summary>
            ''' <remarks></remarks>
            <XmlElement("FontBold")>
            Public FontBold As Boolean = False

            ''' <summary>
            ''' Italic
            ''' </summary>
            ''' <remarks></remarks>
            <XmlElement("FontItalic")>
            Public FontItalic As Boolean = False

            ''' <summary>
            ''' Strikeout
            ''' </summary>
            ''' <remarks></remarks>
            <XmlElement("FontStrikeout")>
            Public FontStrikeout As Boolean = False

            ''' <summary>
            ''' Underline
            ''' </summary>
            ''' <remarks></remarks>
            <XmlElement("FontUnderline")>
            Public FontUnderline As Boolean = False

            ''' <summary>
            ''' フォントカラー
            ''' </summary>
            ''' <remarks></remarks>
            <XmlIgnore()>
            Public FontColor As System.Drawing.Color = Drawing.Color.Black

            ''' <summary>
            ''' フォントカラー(クラス化 保存用)
            ''' </summary>
            ''' <remarks></remarks>
            <XmlElement("FontColor")>
            Public File_FontColor As NSD_ColorInfo.FileColor

            ''' <summary>
            ''' XmlSerializer needs a public parameterless constructor to create instances while
            ''' deserializing.
            ''' </summary>
            Public Sub New()

            End Sub

            ''' <summary>
            ''' クローンを作る
            ''' </summary>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public Function Clone() As Object Implements System.ICloneable.Clone
                ' MemberwiseClone is a shallow copy. The name, size, flags and the Color structure
                ' are copied as values. File_FontColor is a reference, so the clone shares the
                ' same FileColor object until that object is cloned as well.
                Return (MemberwiseClone)
            End Function

        End Class

        ''' <summary>
        ''' クリア処理
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub Dispose() Implements IDisposable.Dispose
            ' Only the reference to the name array is dropped; nothing else is held by this class.
            Try
                If Str_UseInstalledFontCollection_FontName IsNot Nothing Then
                    Str_UseInstalledFontCollection_FontName = Nothing
                End If
            Catch ex As Exception

            End Try
        End Sub

        ''' <summary>
        ''' 利用できるフォントの一覧
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public ReadOnly Property UseFontNameList() As String()
            Get
                ' Returns the array itself, not a copy, so changing an element changes the list
                ' held here. The value is Nothing when the constructor found no regular-style
                ' family or failed before adding the first name.
                Return (Str_UseInstalledFontCollection_FontName)
            End Get
        End Property

        ''' <summary>
        ''' 利用できるフォント一覧の読み込み
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New()
            ' addList is both the next free index and the running count. ReDim Preserve grows the
            ' array by one slot for each match. For example, three families where the second lacks
            ' a regular style give an array of two names. An exception part way through is
            ' swallowed and leaves the names gathered up to that point.
            Try
                Using Fc As New System.Drawing.Text.InstalledFontCollection
                    Dim fa As FontFamily
                    Dim FamilyList() As FontFamily = Fc.Families
                    Dim addList As Integer = 0

                    For Each fa In FamilyList
                        '標準フォントだけをリストに記録する。（太字、斜体、下線、取り消し線はFont生成時に施される。このため標準フォントだけの情報で十分）
                        If fa.IsStyleAvailable(FontStyle.Regular) Then
                            ReDim Preserve Str_UseInstalledFontCollection_FontName(addList)
                            Str_UseInstalledFontCollection_FontName(addList) = fa.Name
                            addList += 1
                        End If
                    Next
                End Using
            Catch ex As Exception

            End Try
        End Sub

        ''' <summary>
        ''' フォントクラス同士の比較
        ''' </summary>
        ''' <param name="ClsVal_FontInfo1">検査するフォント情報</param>
        ''' <param name="ClsVal_FontInfo2">比較するフォント情報</param>
        ''' <returns>True = ClsVal_FontInfoとFontが同じ</returns>
        ''' <remarks></remarks>
        Public Function IsEqualFont(ByVal ClsVal_FontInfo1 As NSDFontInfo, ByVal ClsVal_FontInfo2 As NSDFontInfo) As Boolean
            ' Each Exit Function returns the default False, so True comes only when all seven
            ' fields match, the in-memory FontColor included; File_FontColor is not compared.
            ' Sizes are compared as exact Single values. A Nothing argument throws inside the Try
            ' block, and the Catch leaves False.
            Dim RtnBln As Boolean = False
            Try
                With ClsVal_FontInfo1
                    If .FontName <> ClsVal_FontInfo2.FontName Then Exit Function
                    If .FontSize <> ClsVal_FontInfo2.FontSize Then Exit Function
                    If .FontBold <> ClsVal_FontInfo2.FontBold Then Exit Function
                    If .FontItalic <> ClsVal_FontInfo2.FontItalic Then Exit Function
                    If .FontStrikeout <> ClsVal_FontInfo2.FontStrikeout Then Exit Function
                    If .FontUnderline <> ClsVal_FontInfo2.FontUnderline Then Exit Function
                    If .FontColor <> ClsVal_FontInfo2.FontColor Then Exit Function
                End With
                RtnBln = True
            Catch ex As Exception

            End Try
            Return (RtnBln)
        End Function

        ''' <summary>
        ''' フォントクラスとWindowsフォントクラスの比較
        ''' </summary>
        ''' <param name="ClsVal_FontInfo1">フォント情報</param>
        ''' <param name="ClsVal_FontInfo2">Windowsフォント情報</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function IsEqualFont(ByVal ClsVal_FontInfo1 As NSDFontInfo, ByVal ClsVal_FontInfo2 As System.Drawing.Font) As Boolean
            ' The two guards return False when exactly one side is Nothing. When both are Nothing,
            ' the first member access throws and the result is also False. Colour is not part of
            ' this check because a Font carries none. A Font made by GetFont from the same
            ' settings compares equal as long as it keeps the requested name.
            Dim RtnBln As Boolean = False
            Try
                If ClsVal_FontInfo1 Is Nothing AndAlso ClsVal_FontInfo2 IsNot Nothing Then Exit Function
                If ClsVal_FontInfo1 IsNot Nothing AndAlso ClsVal_FontInfo2 Is Nothing Then Exit Function
                With ClsVal_FontInfo1
                    If .FontName <> ClsVal_FontInfo2.Name Then Exit Function
                    If .FontSize <> ClsVal_FontInfo2.Size Then Exit Function
                    If .FontBold <> ClsVal_FontInfo2.Bold Then Exit Function
                    If .FontItalic <> ClsVal_FontInfo2.Italic Then Exit Function
                    If .FontStrikeout <> ClsVal_FontInfo2.Strikeout Then Exit Function
                    If .FontUnderline <> ClsVal_FontInfo2.Underline Then Exit Function
                End With
                RtnBln = True
            Catch ex As Exception

            End Try
            Return (RtnBln)
        End Function

        ''' <summary>
        ''' フォント情報からフォントクラスに変換
        ''' </summary>
        ''' <param name="ClsVal_FontInfo">フォント情報</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function GetFont(ByVal ClsVal_FontInfo As NSDFontInfo) As System.Drawing.Font
            Dim RtnFont As System.Drawing.Font = Nothing

            Try
                ' The style starts as Regular, which is zero, and each flag is added with Or. For
                ' example, Bold plus Underline gives Bold Or Underline. The Font constructor uses
                ' points as the unit. On failure, such as a Nothing argument or a size of zero or
                ' less, Nothing is returned. Each call creates a new Font that the caller must
                ' dispose.
                Dim StdFontStyle As FontStyle = FontStyle.Regular
                With ClsVal_FontInfo
                    If .FontBold = True Then StdFontStyle = StdFontStyle Or FontStyle.Bold
                    If .FontItalic = True Then StdFontStyle = StdFontStyle Or FontStyle.Italic
                    If .FontStrikeout = True Then StdFontStyle = StdFontStyle Or FontStyle.Strikeout
                    If .FontUnderline = True Then StdFontStyle = StdFontStyle Or FontStyle.Underline
                End With

                RtnFont = New Font(ClsVal_FontInfo.FontName, ClsVal_FontInfo.FontSize, StdFontStyle)
            Catch ex As Exception

            End Try
            Return (RtnFont)
        End Function

    End Class

    ''' <summary>
    ''' 色を扱うクラス
    ''' </summary>
    ''' <remarks></remarks>
    <XmlRoot("N_ColorI")>
    Public Class NSD_ColorInfo

        ''' <summary>
        ''' 色(保存用)
        ''' </summary>
        ''' <remarks></remarks>
        <XmlRoot("NPT_FC")>
        Public Class FileColor
            Implements System.ICloneable

            ''' <summary>
            ''' One byte per ARGB channel, each from 0 to 255, written as the elements A, B, G and
            ''' R.
            ''' </summary>
            <XmlElement("A")>
            Public A As Byte

            <XmlElement("B")>
            Public B As Byte

            <XmlElement("G")>
            Public G As Byte

            <XmlElement("R")>
            Public R As Byte

            ''' <summary>
            ''' クローンを作る
            ''' </summary>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public Function Clone() As Object Implements System.ICloneable.Clone
                ' Every field is a Byte, so the memberwise copy is fully independent of the
                ' source.
                Return (MemberwiseClone)
            End Function

        End Class

    End Class

End Class
