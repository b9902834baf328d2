''' <summary>
''' データマネージャー
''' 使用中の台帳ごとに、ファイル名と件数（使用中・停止中・削除）を一覧表示する。
''' </summary>
Public Class Form_DataManager

    ''' <summary>
    ''' フォームのロード時
    ''' </summary>
    Private Sub Form_DataManager_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            With DGV_Data
                .Rows.Clear()
                For Each ClsLoc_Name As NSDDataFile.NSD_DataFileInfoName In ClsPub_DataFile.UseTableName
                    Dim ClsLoc_Management As New NSDDataFile.NSD_DATA_ManagementInfo

                    Call ClsPub_DataFile.Read_OneManagement(ClsLoc_Name.FileNo, ClsLoc_Management, NSDDataFile.NSD_FILE_MANAGEMENT_KIND.KIND_SERVER)

                    .Rows.Add(ClsLoc_Name.Name, ClsPub_DataFile(ClsLoc_Name.FileNo).FileName, _
                              ClsLoc_Management.Int64_DataUseCount, ClsLoc_Management.Int64_DataStopCount, ClsLoc_Management.Int64_DataDeleteCount)
                Next
            End With

            Using ClsLoc_Pos As New NSDClass.NSD_WindowsStartPosition
                Call ClsLoc_Pos.SetPosition(Me, NSDClass.NSD_WindowsStartPosition.NSD_FORM_START_POSITION.POSITION_CENTER)
            End Using
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' 閉じるボタン押下時
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

End Class
