''' <summary>
''' Defines an empty public class whose body holds no fields, methods or handlers.
''' </summary>
Public Class Frm_ExpansionInput

End Class
