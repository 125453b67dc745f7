''' <summary>
''' Declares a public class that defines no members of its own here.
''' </summary>
Public Class Form_Photo_Dimensions

End Class
