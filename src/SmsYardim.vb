''' <summary>
''' An empty class with no members or behavior.
''' </summary>
Public Class SmsYardim

End Class
