''' <summary>
''' Declares the NSD_DATA_STYLE enumeration of value types; the class has no other members.
''' </summary>
Public Class NSDData
    ''' <summary>
    ''' Members number from zero in declaration order, so inserting or reordering entries renumbers
    ''' every later one.
    ''' </summary>
    Public Enum NSD_DATA_STYLE
        STYLE_ENUM
        STYLE_BYTE
        STYLE_SBYTE
        STYLE_USHORT
        STYLE_SHORT
        STYLE_UINTEGER
        STYLE_INTEGER
        STYLE_ULONG
        STYLE_LONG
        STYLE_SINGLE
        STYLE_DOUBLE
        STYLE_CHAR
        STYLE_STRING
        STYLE_BOOLEAN
        STYLE_DATE
        STYLE_DATETIME
        STYLE_DECIMAL

        ''' <summary>
        ''' These overlap the earlier styles, e.g. STYLE_INT16 and STYLE_SHORT, yet get separate
        ''' values (17 versus 4).
        ''' </summary>
        STYLE_INT16         '.NET CONSUARY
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
