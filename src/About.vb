Public Class About

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    '''<summary>
    ''' Fills the About dialog with the application's details.
    ''' </summary>
    ''' <param name="sender">The object that owns this event handler.</param>
    ''' <param name="e">The System.EventArgs that contains the event data.</param>
    Private Sub About_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

        Dim tp As TabPage
        For Each tp In TabControl1.TabPages
            ' The designer makes every label white, so this near-white page colour and the black
            ' text below keep them readable. Nested controls are not recoloured.
            tp.BackColor = Color.FromArgb(255, 250, 250, 250)
            Dim c As Control
            For Each c In tp.Controls
                c.ForeColor = Color.Black
            Next
        Next

        Product.Text = "Product Name: " & My.Application.Info.ProductName
        Ver.Text = "Version: " & Convert.ToString(My.Application.Info.Version)
        Dev.Text = "Developed by " & My.Application.Info.CompanyName & vbCrLf & vbCrLf & "From "
        Copy.Text = My.Application.Info.Copyright

    End Sub


End Class
