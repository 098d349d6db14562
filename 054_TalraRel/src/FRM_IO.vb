''' <summary>
''' Declares an empty public class that defines no fields, methods or behavior.
''' </summary>
Public Class FRM_IO

End Class
