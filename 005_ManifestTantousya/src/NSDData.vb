Option Explicit On

Public Class NSDData

    ''' <summary>
    ''' Values are implicit, counting from 0 in declaration order, so inserting or reordering
    ''' members shifts every later value.
    ''' </summary>
    Public Enum NSD_DATA_STYLE
        STYLE_ENUM          '列挙型
        STYLE_BYTE          'Byte型
        STYLE_SBYTE         'SByte型
        STYLE_USHORT        'UInt16型
        STYLE_SHORT         'Int16型
        STYLE_UINTEGER      'UInt32型
        STYLE_INTEGER       'Int32型
        STYLE_ULONG         'UInt64型
        STYLE_LONG          'Int64型
        STYLE_SINGLE        'Single型
        STYLE_DOUBLE        'Double型
        STYLE_CHAR          'Char型
        STYLE_STRING        '文字列型
        STYLE_BOOLEAN       'Boolean型
        STYLE_DATE          '日付値
        STYLE_DATETIME      '日付値＋時刻値
        STYLE_DECIMAL       '10進数型
        ''' <summary>
        ''' These are distinct values from the same-sized members above, such as STYLE_SHORT.
        ''' </summary>
        STYLE_INT16
        STYLE_INT32
        STYLE_INT64
        STYLE_UINT16
        STYLE_UINT32
        STYLE_UINT64
        STYLE_INTPTR
        STYLE_UINTPTR
        STYLE_OBJECT
    End Enum

End Class
