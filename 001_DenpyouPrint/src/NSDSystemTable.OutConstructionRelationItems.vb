' Adds to the partial NSDSystemTable a nested partial class that holds a public array of
' NSDOut_ItemName entries.
Option Explicit On
Option Infer Off

Imports System
Imports System.Data.OleDb

Partial Public Class NSDSystemTable
    Implements IDisposable


    ''' <summary>
    ''' TBL_建設系産廃関連_廃棄物データ管理_見出し項目_LIST
    ''' </summary>
    ''' <history>Add 2013/09/19</history>
    Partial Public Class NSDOut_IndustrialWaste_Construction_Relation_Waste_Data_InfoInfo
        ''' <summary>
        ''' The array is Nothing until assigned, so callers must allocate it before indexing or
        ''' reading Length.
        ''' </summary>
        Public Items() As NSDOut_ItemName
    End Class

End Class
