''' <summary>
''' The results of a list file as the advanced file type hands them on; read and written like
''' SimpleResultList.
''' </summary>
Public Class ExtendedResultList
    Inherits SimpleResultList
End Class
