''' <summary>
''' Declares a public class that adds no fields, methods or behavior of its own.
''' </summary>
Public Class frmSecondForm

End Class
