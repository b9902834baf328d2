''' <summary>
''' 起動画面
''' 画面と処理は DenpyouPrint の SplashScreen1 を使い、このプログラムの既定インスタンス
''' (My.Forms.SplashScreen1) として使えるようにする。
''' </summary>
Friend Class SplashScreen1
    Inherits DenpyouPrint.SplashScreen1
End Class
