''' <summary>
''' Holds two Friend integer fields, set when the module loads and visible throughout this assembly.
''' </summary>
Module Mdl_Pg_Init
    '**************************************************************************************
    '　イベント－プログラム固有情報
    '**************************************************************************************
    Friend IntPub_ProgramSerialNo As Integer = 76967891    '製造番号保存用
    ''' <summary>
    ''' Neither field is ReadOnly or Const, so code in this assembly can overwrite them at run time.
    ''' </summary>
    Friend IntPub_ProgramSerialNoDummy As Integer = 59667899    '製造番号保存用

End Module
