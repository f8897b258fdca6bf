''' <summary>
''' The arguments of IHost.TestListInitialized.
''' </summary>
Public Class TestListEventArgs
    Inherits EventArgs
End Class
