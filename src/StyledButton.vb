' The buttons of the main form: a plain Button, styled by the properties that Main.Designer.vb sets.
Public Class StyledButton
    Inherits System.Windows.Forms.Button

End Class
