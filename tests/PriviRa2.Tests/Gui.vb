Imports System.Collections.Concurrent
Imports System.Threading

''' <summary>
''' Führt Testschritte auf einem einzigen Oberflächen-Thread aus (die Standardinstanzen der Formulare
''' gehören zu ihm) und beantwortet dabei Meldungsfenster mit <see cref="Antwort"/>; ihre Texte werden
''' in <see cref="Meldungen"/> gesammelt.
''' </summary>
Public Module Gui
    Private ReadOnly auftraege As New BlockingCollection(Of Action)
    Private oberflaeche As Thread
    Public ReadOnly Meldungen As New List(Of String)
    Public Antwort As DialogResult = DialogResult.OK

    Public Sub Ausfuehren(ByVal schritt As Action)
        If oberflaeche Is Nothing Then
            oberflaeche = New Thread(Sub()
                                         For Each auftrag As Action In auftraege.GetConsumingEnumerable()
                                             auftrag()
                                         Next
                                     End Sub)
            oberflaeche.IsBackground = True
            oberflaeche.SetApartmentState(ApartmentState.STA)
            oberflaeche.Start()
        End If
        Dim fehler As Exception = Nothing
        Dim fertig As New ManualResetEventSlim()
        auftraege.Add(Sub()
                          Dim uhr As New Windows.Forms.Timer With {.Interval = 50}
                          AddHandler uhr.Tick, AddressOf MeldungenBeantworten
                          uhr.Start()
                          Try
                              schritt()
                          Catch ex As Exception
                              fehler = ex
                          End Try
                          uhr.Dispose()
                          fertig.Set()
                      End Sub)
        If Not fertig.Wait(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("Der Oberflächen-Thread antwortet nicht.")
        If fehler IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(fehler).Throw()
    End Sub

    ''' <summary>Verarbeitet Fensternachrichten (Zeitgeber, Meldungen) für die angegebene Zeit.</summary>
    Public Sub Warten(ByVal iMillisekunden As Integer)
        Dim ende As Date = Date.Now.AddMilliseconds(iMillisekunden)
        Do While Date.Now < ende
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Verarbeitet Fensternachrichten, bis die Bedingung erfüllt ist; nach iSekunden schlägt der Test fehl.</summary>
    Public Sub WartenBis(ByVal bedingung As Func(Of Boolean), Optional ByVal iSekunden As Integer = 20)
        Dim ende As Date = Date.Now.AddSeconds(iSekunden)
        Do Until bedingung()
            If Date.Now > ende Then Throw New TimeoutException("Bedingung nicht erfüllt.")
            Warten(50)
        Loop
    End Sub

    ''' <summary>Löst ein Ereignis aus wie eine Benutzeraktion (geschützte OnX-Methode), für die es keinen öffentlichen Weg gibt.</summary>
    Public Sub Ereignis(ByVal ziel As Object, ByVal sMethode As String, ByVal e As EventArgs)
        ziel.GetType().GetMethod(sMethode, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(ziel, {e})
    End Sub

    ''' <summary>Wählt die Registerkarte, auf der das Steuerelement liegt (nur dort ist es bedienbar).</summary>
    Public Sub Zeigen(ByVal c As Control)
        Dim p As Control = c.Parent
        Do While p IsNot Nothing
            If TypeOf p Is TabPage Then CType(p.Parent, TabControl).SelectedTab = CType(p, TabPage)
            p = p.Parent
        Loop
    End Sub

    Private Sub MeldungenBeantworten(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                Dim feld = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Meldungen.Add(If(feld Is Nothing, f.Text, CStr(feld.GetValue(f))))
                f.DialogResult = Antwort
            End If
        Next
    End Sub
End Module
