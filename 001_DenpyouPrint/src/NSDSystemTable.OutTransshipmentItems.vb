' Adds an item-name array to the nested transshipment info class through a partial declaration.
Option Strict On
Option Explicit On

Partial Public Class NSDSystemTable
    Implements System.IDisposable

#Region "データクラス"

#Region "マニフェスト"

    '産業廃棄物A票

    Partial Public Class NSDOut_Manifest_IndustrialWaste_A_Transshipment_InfoInfo
        ''' <summary>
        ''' Starts as Nothing until assigned, so check it before indexing or looping.
        ''' </summary>
        Public Items() As NSDOut_ItemName
    End Class

#End Region

#End Region

End Class
