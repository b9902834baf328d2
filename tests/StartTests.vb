''' <summary>起動(001): レジストリキーの確認、試用での起動、bin に置くファイル</summary>
Public Class StartTests

    <Fact>
    Public Sub RegistryKeyIsRefused()
        ' 正しくない日付(前日)が返ればキーは受け付けられていない
        Dim DtNow As Date = Now
        ' A key in four groups of four hex characters is still rejected, which gives the day
        ' before DtNow.
        Assert.Equal(DtNow.AddDays(-1), Mdl_ProgramRegKeyCheck.Fnc_InputRegKeyCheck(IntPub_ProgramSerialNo, "1234-5678-9abc-def0", "", "", DtNow, False, Nothing))
        ' Text that is not in the key format gives the same rejection date.
        Assert.Equal(DtNow.AddDays(-1), Mdl_ProgramRegKeyCheck.Fnc_InputRegKeyCheck(IntPub_ProgramSerialNo, "レジストリキー", "", "", DtNow, False, Nothing))
    End Sub

    <Fact>
    Public Sub CancelOnTheRegistrationFormRunsAsTrial()
        ' 起動時と同じ Fnc_RegInputShow で SFrm_RegKeyInput を開き、＜キャンセル＞を押す
        Dim BlnShown As Boolean = False
        ' Only the first appearance of the registration form is answered; later timer ticks return
        ' at once.
        Answering(Sub(Frm)
                      If BlnShown OrElse TypeOf Frm IsNot SFrm_RegKeyInput Then Exit Sub
                      BlnShown = True
                      CType(Frm, SFrm_RegKeyInput)._Command1_1.PerformClick()
                  End Sub, Sub() Assert.False(Mdl_ProgramRegKeyCheck.Fnc_RegInputShow(Now, IntPub_ProgramSerialNo, IntPub_ProgramSerialNoDummy, False, False)))
        ' This proves the form actually appeared, so the False result came from Cancel.
        Assert.True(BlnShown)
        ' Cancelling must not switch on the sample-program mode.
        Assert.False(Mdl_ProgramRegKeyCheck.BlnPub_SampleProgram)
        ' ライセンス情報がないので簡易版(0,1)にはならず、SFrm_PrnMain は閉じないで続ける
        Assert.True(Mdl_ProgramRegKeyCheck.ClsPub_PG_RUN_INFO.Int32_Priority01 < 0)
    End Sub

    <Fact>
    Public Sub FilesBesideTheProgramAreReadable()
        ' bin に置かれる Version.xml と PicFile.xml を、プログラムと同じクラスで読む
        Dim StrBin As String = AppDomain.CurrentDomain.BaseDirectory
        ' Both files are read with XmlSerializer into the same classes the program uses.
        Using FS As New IO.FileStream(IO.Path.Combine(StrBin, "Version.xml"), IO.FileMode.Open, IO.FileAccess.Read)
            Dim ClsVer As NSDSystemCommon = CType(New Xml.Serialization.XmlSerializer(GetType(NSDSystemCommon)).Deserialize(FS), NSDSystemCommon)
            Assert.Equal(Mdl_NSDSystemCommon.CstClsStr_SystemName, ClsVer.SystemName)
            ' The major version only has to be numeric.
            Assert.True(IsNumeric(ClsVer.VersionMajorNo))
        End Using
        Using FS As New IO.FileStream(IO.Path.Combine(StrBin, "PicFile.xml"), IO.FileMode.Open, IO.FileAccess.Read)
            Dim ClsPic As NSD_DenpyoDataInfo.NSD_PicFileListInfo = CType(New Xml.Serialization.XmlSerializer(GetType(NSD_DenpyoDataInfo.NSD_PicFileListInfo)).Deserialize(FS), NSD_DenpyoDataInfo.NSD_PicFileListInfo)
            ' Mdl_SystemMain の CstIntMdl_PicNo_* は 0～9 を使う
            Assert.Equal(10, ClsPic.Str_FileName.Length)
            ' Each listed image must exist in bin, and a missing file is reported by its name.
            For Each StrName As String In ClsPic.Str_FileName
                Assert.True(IO.File.Exists(IO.Path.Combine(StrBin, StrName)), StrName)
            Next
        End Using
        ' The help page must be in a HELP subfolder of bin.
        Assert.True(IO.File.Exists(IO.Path.Combine(StrBin, "HELP", "HELP.HTM")))
    End Sub

End Class
