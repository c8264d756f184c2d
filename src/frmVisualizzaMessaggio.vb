''' <summary>
''' A modal message placed over the main window: type 1 shows the text with OK, type 2 asks with
''' OK and Cancel.
''' </summary>
Public Class frmVisualizzaMessaggio

    Public Sub New(ByVal tipo As Integer, ByVal testo As String, ByVal posizione As Point, ByVal dimensione As Size)
        InitializeComponent()
        txtMessaggio.Text = testo
        btnAnnulla.Visible = (tipo = 2)
        Me.Location = New Point(posizione.X + (dimensione.Width - Me.Width) \ 2, posizione.Y + (dimensione.Height - Me.Height) \ 2)
    End Sub

End Class
