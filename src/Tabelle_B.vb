''' <summary>
''' Lets the user set the skin friction of one layer in the shared g_str.strati list, the layer
''' chosen by RigaCheChiama, through the OK button or the Enter key. Cancel and Escape close without
''' storing anything. Every close then rewrites column 6 of g_main.Tabella from the whole list, so
''' the grid matches the stored values.
''' </summary>
Public Class Tabelle_B

    Private Sub BCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCancel.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Stores the typed value in the selected layer, parsed with the current culture's decimal
    ''' separator. A rejected entry keeps the dialog open and leaves that layer as it was.
    ''' </summary>
    Private Sub B_OK_RadiceSkinFriction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_OK_RadiceSkinFriction.Click
        Dim svalue As String = TB_RadiceSkinFriction.Text


        Dim y As Double
        If Not Double.TryParse(svalue, y) Then
            MsgBox("Input errato!")
            'MESSAGGIO ERRORE
        Else
            g_str.strati(RigaCheChiama).terra.SkinFriction = y
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Enter follows the same parse-and-store path as the OK button. Escape reverts the text box's
    ''' last edit and closes without storing.
    ''' </summary>
    Private Sub TB_RadiceSkinFriction_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TB_RadiceSkinFriction.KeyDown
        Dim svalue As String
        Dim y As Double

        If e.KeyCode = Keys.Enter Then
            svalue = TB_RadiceSkinFriction.Text
            If Not Double.TryParse(svalue, y) Then
                MsgBox("Input errato!")
                'MESSAGGIO ERRORE
            Else
                g_str.strati(RigaCheChiama).terra.SkinFriction = y
                Me.Close()
            End If
        ElseIf e.KeyCode = Keys.Escape Then
            Me.TB_RadiceSkinFriction.Undo()
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' This runs on every close, including Cancel and Escape, and refreshes all rows rather than
    ''' only the edited one. The grid needs at least as many rows as strati.
    ''' </summary>
    Private Sub Tabelle_B_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim i As Integer
        For i = 0 To g_str.strati.Count - 1
            ' A value of exactly 0 is shown as the text "Tabella" rather than a number. For
            ' example, entering 0 stores 0 but displays "Tabella".
            If g_str.strati(i).terra.SkinFriction <> 0 Then
                g_main.Tabella.Rows(i).Cells.Item(6).Value = g_str.strati(i).terra.SkinFriction
            Else
                g_main.Tabella.Rows(i).Cells.Item(6).Value = "Tabella"
            End If
        Next
    End Sub
End Class
