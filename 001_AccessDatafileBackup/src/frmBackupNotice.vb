''' <summary>
''' Declares an empty class with no fields, methods or behavior.
''' </summary>
Public Class frmBackupNotice

End Class
