''' <summary>
''' Shown by Login while the signed-in user's data loads; Login closes it straight away.
''' </summary>
Public Class splash
End Class
