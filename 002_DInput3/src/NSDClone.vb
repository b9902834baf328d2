Option Explicit On
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO

Public Class NSDClone
    ''' <summary>
    ''' Any failure, such as a non-Serializable type, is passed on to the caller.
    ''' </summary>
    Public Shared Function Copy(Of T)(ByVal tartget As T) As T

        Try
            Dim serializer As New BinaryFormatter()
            Using stream As New MemoryStream()

                serializer.Serialize(stream, tartget)

                ' Serialize leaves the position at the end; without rewinding, Deserialize would
                ' read nothing.
                stream.Position = 0

                Copy = CType(serializer.Deserialize(stream), T)

                stream.Close()
                Exit Function
            End Using

        Catch ex As Exception
            Throw
        End Try
    End Function


    ''' <summary>
    ''' オブジェクトのディープコピーを行う
    ''' </summary>
    ''' <param name="ObjVal_Data">コピーするオブジェクト（Serializable属性がついたクラスでないとNG）</param>
    ''' <returns>コピーされたオブジェクト</returns>
    ''' <remarks></remarks>
    Public Function ObjCopy(ByVal ObjVal_Data As Object) As Object
        ' Initial value; exceptions from either step are passed on to the caller.
        ObjCopy = Nothing

        Try
            Dim objFormatter As BinaryFormatter = New BinaryFormatter()
            Using objStream As MemoryStream = New MemoryStream()
                Try
                    'Objectの状態をストリームに書き込む
                    objFormatter.Serialize(objStream, ObjVal_Data)

                    'ストリームをシーク先頭にする
                    objStream.Position = 0

                    'ストリームからデシリアライズし、コピーされたオブジェクトを返す
                    Return objFormatter.Deserialize(objStream)
                Catch ex As Exception
                    Throw
                Finally
                    objStream.Close()
                End Try
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
