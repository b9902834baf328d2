''' <summary>
''' Holds two fixed integer values as Friend fields used program-wide.
''' </summary>
Module Mdl_Pg_Init

    Friend IntPub_ProgramSerialNo As Integer = 76967891

    Friend IntPub_ProgramSerialNoDummy As Integer = 59667899

End Module
