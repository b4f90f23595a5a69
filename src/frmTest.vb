''' <summary>
''' Declares the public class frmTest, whose body here has no members.
''' </summary>
Public Class frmTest

End Class
