' Holds one item for a combo box: a name that ToString returns, plus parallel sets of integer
' codes and strings, an image file name and an image index. The constructor replaces missing
' arrays with two-slot arrays. The NoCount and DataCount setters resize those arrays and keep
' their contents, and the indexed No and Data properties read and write single slots.
Option Explicit On
Option Strict On

Public Class NSD_ComboBox
    Implements IDisposable ' 破棄のパターンを実装する

    Private StrCls_Name As String = Nothing
    Private IntCls_NO() As Integer = Nothing
    Private IntCls_NoCount As Integer
    Private StrCls_Data() As String = Nothing
    Private IntCls_DataCount As Integer
    Private StrCls_ImageFileName As String = Nothing
    ''' <summary>
    ''' Starts at -1, so an item has no image index until one is set.
    ''' </summary>
    Private IntCls_ImageIndexNo As Integer = -1

    ''' <summary>コンストラクタ</summary>
    ''' <param name="ByVal_Name">NSD_CategoryNameCodeの値</param>
    ''' <param name="ByVal_No">Categoryを識別するためのCodeNo=表示順に検索する時に使用</param>
    ''' <param name="ByVal_Data">表示文字列</param>
    ''' <remarks>20150908</remarks>
    Public Sub New(Optional ByVal ByVal_Name As String = "", Optional ByVal ByVal_No() As Integer = Nothing, Optional ByVal ByVal_Data() As String = Nothing)
        StrCls_Name = ByVal_Name

        ' ReDim(1) gives indices 0 and 1, so a missing array becomes two slots and its count below
        ' becomes 2.
        If ByVal_No Is Nothing = True Then
            ReDim ByVal_No(1)
        End If
        IntCls_NO = ByVal_No
        IntCls_NoCount = IntCls_NO.Length

        ' Same rule as for the codes: a missing string array becomes two empty slots and DataCount
        ' starts at 2.
        If ByVal_Data Is Nothing = True Then
            ReDim ByVal_Data(1)
        End If
        StrCls_Data = ByVal_Data
        IntCls_DataCount = StrCls_Data.Length

    End Sub

    ''' <summary>デストラクタ</summary>
    ''' <remarks>20150908</remarks>
    Public Overridable Overloads Sub Dispose() Implements IDisposable.Dispose
        ' With both arrays set to Nothing, No and Data throw until NoCount or DataCount is set
        ' again. ReDim Preserve on Nothing builds a fresh array.
        Try
            IntCls_NO = Nothing
            StrCls_Data = Nothing

        Catch ex As Exception

        End Try
    End Sub

    Public Property NoCount() As Integer
        Set(value As Integer)
            IntCls_NoCount = value

            ' Zero or negative counts are raised to 1. ReDim to the count gives count+1 slots:
            ' setting 3 leaves indices 0 to 3, and values at lower indices survive.
            If 0 >= IntCls_NoCount Then
                IntCls_NoCount = 1
            End If

            ReDim Preserve IntCls_NO(IntCls_NoCount)
        End Set
        Get
            Return IntCls_NoCount
        End Get
    End Property

    Public Property DataCount() As Integer
        Set(value As Integer)
            IntCls_DataCount = value

            ' Same clamp as NoCount: setting 0 gives a count of 1 and a two-slot string array.
            If 0 >= IntCls_DataCount Then
                IntCls_DataCount = 1
            End If

            ReDim Preserve StrCls_Data(IntCls_DataCount)
        End Set
        Get
            Return IntCls_DataCount
        End Get
    End Property

    ''' <summary>KeyName(属性)</summary>
    ''' <remarks>20150908</remarks>
    Public Property Name() As String
        Set(value As String)
            StrCls_Name = value
        End Set
        Get
            Return StrCls_Name
        End Get
    End Property

    ''' <summary>KeyNo(属性)</summary>
    ''' <remarks>20150908</remarks>
    Public Property No(Optional ByVal Int_DataNo As Integer = 0) As Integer

        Set(value As Integer)
            ' Int_DataNo defaults to 0; an index past the array's upper bound throws
            ' IndexOutOfRangeException.
            IntCls_NO(Int_DataNo) = value
        End Set
        Get
            Return IntCls_NO(Int_DataNo)
        End Get
    End Property

    ''' <summary>Data(属性)</summary>
    ''' <remarks>20150908</remarks>
    Public Property Data(Optional ByVal Int_DataNo As Integer = 0) As String
        Set(value As String)
            StrCls_Data(Int_DataNo) = value
        End Set
        Get
            Return StrCls_Data(Int_DataNo)
        End Get
    End Property

    Public Property ImageFile() As String
        Set(value As String)
            ' ファイル名
            StrCls_ImageFileName = value
        End Set
        Get
            Return StrCls_ImageFileName
        End Get
    End Property

    Public Property ImageIndexNo() As Integer
        Set(value As Integer)
            ' イメージindex
            IntCls_ImageIndexNo = value
        End Set
        Get
            Return IntCls_ImageIndexNo
        End Get
    End Property


    ''' <summary>
    ''' List controls that show items through ToString display this name as the item text.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return StrCls_Name
    End Function

End Class
