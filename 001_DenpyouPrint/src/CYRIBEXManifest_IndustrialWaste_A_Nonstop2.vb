Option Explicit On
Partial Public Class NSDManifest

End Class
