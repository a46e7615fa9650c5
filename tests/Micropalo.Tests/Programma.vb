Imports System.Globalization
Imports System.Reflection
Imports System.Text.RegularExpressions

''' <summary>
''' Runs the program as its Sub Main does, on a thread of its own, and drives Main from the test's
''' thread. Each test gets a fresh start: Globale's shared state is laid anew before Globale.Main
''' runs, and every window is closed after the test.
''' </summary>
Public MustInherit Class Programma
    Implements IDisposable

    Private ReadOnly filo As Thread

    Protected Sub New()
        GetType(Globale).TypeInitializer.Invoke(Nothing, Nothing)
        filo = New Thread(AddressOf Globale.Main)
        filo.SetApartmentState(ApartmentState.STA)
        filo.IsBackground = True
        filo.Start()
        Dim limite As Date = Now.AddSeconds(30)
        Do Until g_main IsNot Nothing AndAlso g_main.IsHandleCreated AndAlso UI(Function() g_main.Visible)
            If Now > limite Then Throw New TimeoutException("Main non si è aperta")
            Thread.Sleep(50)
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dim testi As List(Of String) = Messaggi(Sub()
                                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                                        If f IsNot g_main Then f.Close()
                                                    Next
                                                    g_main.Close()
                                                End Sub)
        If Not filo.Join(10000) Then Throw New Exception("Main non si chiude: " & String.Join(" ", testi))
    End Sub

    ''' <summary>
    ''' Runs f on the program's thread. A message box that it shows fails the test.
    ''' </summary>
    Protected Function UI(Of T)(ByVal f As Func(Of T)) As T
        Dim testi As New List(Of String)
        Dim r As Object = Esegui(f, testi)
        Assert.Empty(testi)
        Return CType(r, T)
    End Function

    Protected Sub UI(ByVal a As Action)
        UI(Function()
               a()
               Return True
           End Function)
    End Sub

    ''' <summary>
    ''' Runs a on the program's thread, closes every message box it shows and returns their texts.
    ''' </summary>
    Protected Function Messaggi(ByVal a As Action) As List(Of String)
        Dim testi As New List(Of String)
        Esegui(a, testi)
        Return testi
    End Function

    Private Shared Function Esegui(ByVal d As [Delegate], ByVal testi As List(Of String)) As Object
        Dim esito As IAsyncResult = g_main.BeginInvoke(d)
        Dim limite As Date = Now.AddSeconds(30)
        Do Until esito.AsyncWaitHandle.WaitOne(50)
            If Now > limite Then Throw New TimeoutException("il programma non risponde")
            g_main.Invoke(Sub()
                              For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                  If f.GetType.Name = "MessageBoxForm" Then
                                      testi.Add(CStr(f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                                      f.Close()
                                  End If
                              Next
                          End Sub)
        Loop
        Return g_main.EndInvoke(esito)
    End Function

    ''' <summary>
    ''' Raises a control's event the way a user's click or key does, through its On... method.
    ''' </summary>
    Protected Shared Sub Solleva(ByVal c As Control, ByVal metodo As String, ByVal e As EventArgs)
        c.GetType.GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    Protected Shared Sub Invio(ByVal c As Control)
        Solleva(c, "OnKeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    ''' <summary>
    ''' Types testo into a cell of the grid and leaves it, as a user does. Returns False when the
    ''' grid refuses the text and keeps the cell in edit.
    ''' </summary>
    Protected Shared Function Cella(ByVal riga As Integer, ByVal colonna As Integer, ByVal testo As String) As Boolean
        Dim t As DataGridView = g_main.Tabella
        t.Focus()
        t.CurrentCell = t.Rows(riga).Cells(colonna)
        t.BeginEdit(True)
        t.EditingControl.Text = testo
        t.CurrentCell = t.Rows(riga).Cells(If(colonna = 1, 2, 1))
        Return t.CurrentCell.ColumnIndex <> colonna
    End Function

    Protected Function Aperta(ByVal tipo As Type) As Form
        Return UI(Function() Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType Is tipo))
    End Function

    ''' <summary>
    ''' Opens the Risultati tab from Dati, so that calcolo runs, and returns the report.
    ''' </summary>
    Protected Function Report() As String
        UI(Sub()
               g_main.TabControl1.SelectedIndex = 0
               g_main.TabControl1.SelectedTab = g_main.Risultati
           End Sub)
        Return UI(Function() g_main.RTB.Text)
    End Function

    ''' <summary>
    ''' The capacity in kN that the report gives on the line of metodo.
    ''' </summary>
    Protected Shared Function Valore(ByVal report As String, ByVal metodo As String) As Double
        Dim m As Match = Regex.Match(report, Regex.Escape(metodo) & "\s+([-\d.,]+) kN")
        Assert.True(m.Success, metodo & " manca nel report")
        Return Double.Parse(m.Groups(1).Value, NumberStyles.Number, CultureInfo.CurrentCulture)
    End Function

    Protected Shared Function N(ByVal formato As String, ByVal x As Double) As String
        Return String.Format("{0:" & formato & "}", x)
    End Function

    ''' <summary>
    ''' Paints Panel4 as the screen would and returns the picture.
    ''' </summary>
    Protected Function Profilo() As Bitmap
        Return UI(Function()
                      Dim b As New Bitmap(g_main.Panel4.Width, g_main.Panel4.Height)
                      g_main.Panel4.DrawToBitmap(b, New Rectangle(0, 0, b.Width, b.Height))
                      Return b
                  End Function)
    End Function
End Class
