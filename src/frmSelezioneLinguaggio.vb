''' <summary>
''' A modal choice among the languages that the program ships. After OK, cult holds the chosen
''' culture name.
''' </summary>
Public Class frmSelezioneLinguaggio

    Private ReadOnly lingue() As String = {"en", "it"}
    Public cult As String

    Public Sub New(ByVal cult As String)
        InitializeComponent()
        Me.cult = cult
        For Each l As String In lingue
            cmbLingua.Items.Add(Globalization.CultureInfo.GetCultureInfo(l).NativeName)
        Next
        cmbLingua.SelectedIndex = Math.Max(0, Array.IndexOf(lingue, cult))
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        cult = lingue(cmbLingua.SelectedIndex)
    End Sub

End Class
