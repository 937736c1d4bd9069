''' <summary>
''' Declares a window type that inherits all its behaviour from the Windows Forms Form.
''' </summary>
Public Class MensajeTicket
    Inherits System.Windows.Forms.Form
End Class
