''' <summary>
''' Money-market report window; only an unjoined handler of mdiForm opens it.
''' </summary>
Public Class ReporteMerDin
End Class
