''' <summary>
''' Declares a public class with no members, fields or methods, so instances carry no state or
''' behavior.
''' </summary>
Public Class wait_pl

End Class
