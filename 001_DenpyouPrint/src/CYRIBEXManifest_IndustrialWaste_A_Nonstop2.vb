Option Explicit On
Partial Public Class CYRIBEXManifest

End Class
