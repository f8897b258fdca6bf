''' <summary>
''' The login window of the user accounts; the plug-in creates it, and nothing shows it yet.
''' </summary>
Public Class dlgLogin
    Inherits Form
End Class
