''' <summary>
''' Declares a public class with no members, so it holds no state or logic here.
''' </summary>
Public Class frmThirdForm

End Class
