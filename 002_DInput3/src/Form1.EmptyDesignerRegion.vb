Option Explicit On
Imports System.Data.OleDb
Imports System.ComponentModel.ByteConverter
Imports System.Net.Sockets
Imports DInput3.BarcodeFontAPI

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

#End Region
End Class
