''' <summary>
''' Declares the splash form with no members or behaviour of its own.
''' </summary>
Public NotInheritable Class frmSplash

End Class
