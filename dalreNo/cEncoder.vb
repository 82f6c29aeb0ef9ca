' Declares an empty class that has no fields or methods.
Imports Microsoft.VisualBasic
Public Class cEncoder

End Class
