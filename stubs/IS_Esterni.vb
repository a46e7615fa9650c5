' Stand-in for the maker's library IS_Esterni, which can't be had. The activation dialog can never
' activate the program: its only answer is Cancel.
Namespace IS_Esterni

    Public Class Attivazione
        Inherits Form

        Public Sub New()
            Text = "Attivazione"
            Dim messaggio As New Label With {.Text = "L'attivazione non è disponibile.", .AutoSize = True, .Left = 12, .Top = 12}
            Dim annulla As New Button With {.Text = "Annulla", .DialogResult = DialogResult.Cancel, .Left = 12, .Top = 40}
            Controls.Add(messaggio)
            Controls.Add(annulla)
            CancelButton = annulla
        End Sub
    End Class

End Namespace
