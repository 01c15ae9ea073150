Namespace ZENNENO
''' <summary>
''' Text box for a telephone number; the forms read and write its Text.
''' </summary>
Public Class InputTel
    Inherits System.Windows.Forms.TextBox
End Class
End Namespace
