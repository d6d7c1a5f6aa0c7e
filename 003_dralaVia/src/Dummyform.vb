''' <summary>
''' Declares an empty public class that holds no fields, methods or behavior.
''' </summary>
Public Class Dummyform

End Class
