' TEMPORARY (kanri helper): stands until 001 Mdl_FileFolder has GetSubFolder (issue 6); delete then.
Module Mdl_KanriTmp
    Public Function GetSubFolder(ByVal StrVal_FolderName As String, ByVal IntVal_Attribute As FileAttribute, ByVal BlnVal_FullPath As Boolean,
                                 ByVal BlnVal_SubFolder As Boolean, ByVal BlnVal_Dummy As Boolean) As String()
        If IO.Directory.Exists(StrVal_FolderName) = False Then Return Nothing
        Return IO.Directory.GetDirectories(StrVal_FolderName, "*", If(BlnVal_SubFolder, IO.SearchOption.AllDirectories, IO.SearchOption.TopDirectoryOnly))
    End Function
End Module
