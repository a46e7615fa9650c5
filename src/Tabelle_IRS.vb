''' <summary>
''' Dialog that edits the skin friction of the layer at index RigaCheChiama in g_str.strati. The OK
''' button and the Return key share one path: parse, store only on success, then close. Cancel and
''' Escape close without storing. Closing by any route refreshes column 6 of g_main.Tabella for
''' every layer, so any stored value appears in the grid.
''' </summary>
Public Class Tabelle_IRS

    Private Sub BCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCancel.Click
        Me.Close()
    End Sub

    Private Sub B_OK_IRSSkinFriction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_OK_IRSSkinFriction.Click

        Dim x As String = TB_IRSSkinFriction.Text

        Dim y As Double = g_str.strati(RigaCheChiama).terra.SkinFriction

        Dim ins As Boolean
        ' Only a value that parses is stored, so invalid text leaves this layer as it was. The
        ' decimal separator follows the current culture.
        ins = Double.TryParse(x, y)
        If ins Then g_str.strati(RigaCheChiama).terra.SkinFriction = y


        If ins = False Then
            MsgBox("Input errato!")

        Else
            Me.Close()
        End If

    End Sub

    Private Sub TB_IRSSkinFriction_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_IRSSkinFriction.KeyDown

        ' Return repeats the OK button's steps. Invalid text shows the message and keeps the
        ' dialog open.
        If e.KeyCode = Keys.Return Then

            Dim x As String = TB_IRSSkinFriction.Text

            Dim y As Double = g_str.strati(RigaCheChiama).terra.SkinFriction

            Dim ins As Boolean
            ins = Double.TryParse(x, y)
            If ins Then g_str.strati(RigaCheChiama).terra.SkinFriction = y

            If ins = False Then
                MsgBox("Input errato!")

            Else
                Me.Close()
            End If

        ElseIf e.KeyCode = Keys.Escape Then

            ' Undo only restores the text box's previous text. The layer is left untouched because
            ' nothing was stored.
            TB_IRSSkinFriction.Undo()
            Me.Close()

        End If

    End Sub

    ''' <summary>
    ''' Empty handler. Typing changes nothing until OK or Return commits.
    ''' </summary>
    Private Sub TB_IRSSkinFriction_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_IRSSkinFriction.TextChanged

    End Sub

    Private Sub Tabelle_IRS_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim j As Integer
        ' Grid rows are matched to layers by position, so there must be at least
        ' g_str.strati.Count rows. For example, a stored 35 displays 35, while 0 displays the text
        ' "Tabella".
        For j = 0 To g_str.strati.Count - 1
            If g_str.strati(j).terra.SkinFriction <> 0 Then
                g_main.Tabella.Rows(j).Cells(6).Value = g_str.strati(j).terra.SkinFriction
            Else
                g_main.Tabella.Rows(j).Cells(6).Value = "Tabella"
            End If
        Next
    End Sub

End Class
