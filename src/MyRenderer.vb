' Draws the main form's menu strip.
Public Class MyRenderer
    Inherits System.Windows.Forms.ToolStripProfessionalRenderer

End Class
