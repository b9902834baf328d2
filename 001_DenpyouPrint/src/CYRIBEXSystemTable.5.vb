Option Strict On
Option Explicit On

Partial Public Class CYRIBEXSystemTable
    Implements System.IDisposable

#Region "データクラス"

#Region "マニフェスト"

    '産業廃棄物A票

    Partial Public Class CYRIBEXOut_Manifest_IndustrialWaste_A_Transshipment_InfoInfo
        ''' <summary>
        ''' Nothing until assigned, so check before reading its Length.
        ''' </summary>
        Public Items() As CYRIBEXOut_ItemName
    End Class

#End Region

#End Region

End Class
