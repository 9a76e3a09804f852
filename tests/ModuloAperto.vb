Imports System.Collections.Generic
Imports System.Globalization
Imports System.Linq
Imports System.Threading
Imports Listino_Cylalia

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Opens Form1 as the program does, with the Italian culture, and drives it through its controls.
''' </summary>
Public MustInherit Class ModuloAperto
    Implements IDisposable

    Protected ReadOnly modulo As Form1

    Protected Sub New()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("it-IT")
        modulo = New Form1()
        modulo.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        modulo.Dispose()
    End Sub

    Protected Function Ctl(Of T As Control)(nome As String) As T
        Return CType(modulo.Controls.Find(nome, True)(0), T)
    End Function

    ''' <summary>Chooses sector, category and subtype in turn; -1 leaves a list alone.</summary>
    Protected Sub Scegli(settore As Integer, categoria As Integer, Optional tipologia As Integer = -1)
        Ctl(Of ComboBox)("cmdscelta").SelectedIndex = settore
        Ctl(Of ComboBox)("cmbPrimaselez").SelectedIndex = categoria
        If tipologia >= 0 Then Ctl(Of ComboBox)("cmbsecondascelta").SelectedIndex = tipologia
    End Sub

    ''' <summary>Types the figures into txtuno and, when given, txtdue, then presses Calcola.</summary>
    Protected Sub Calcola(uno As String, Optional due As String = Nothing)
        Ctl(Of TextBox)("txtuno").Text = uno
        If due IsNot Nothing Then Ctl(Of TextBox)("txtdue").Text = due
        Ctl(Of Button)("Plscalcola").PerformClick()
    End Sub

    ''' <summary>
    ''' Runs azione; every window that it opens is handed to rispondi, which must close it.
    ''' Returns those windows in the order they opened.
    ''' </summary>
    Protected Function ConFinestre(azione As Action, rispondi As Action(Of Form)) As List(Of Form)
        Dim aperte As New List(Of Form)
        Using orologio As New System.Windows.Forms.Timer With {.Interval = 100}
            AddHandler orologio.Tick,
                Sub()
                    For Each finestra As Form In Application.OpenForms.Cast(Of Form).ToList()
                        If finestra IsNot modulo AndAlso finestra.Visible AndAlso Not aperte.Contains(finestra) Then
                            aperte.Add(finestra)
                            rispondi(finestra)
                        End If
                    Next
                End Sub
            orologio.Start()
            azione()
        End Using
        Return aperte
    End Function

    ''' <summary>
    ''' Types testo into casella key by key, as the keyboard does: a key-down message, then the character.
    ''' </summary>
    Protected Sub Digita(casella As TextBox, testo As String)
        Dim messaggio = GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        For Each carattere As Char In testo
            Dim tasto As Keys
            Select Case carattere
                Case "0"c To "9"c : tasto = Keys.D0 + (AscW(carattere) - AscW("0"c))
                Case ","c : tasto = Keys.Oemcomma
                Case "."c : tasto = Keys.OemPeriod
                Case ControlChars.Back : tasto = Keys.Back
                Case Else : tasto = CType(AscW(Char.ToUpper(carattere)), Keys)
            End Select
            messaggio.Invoke(casella, New Object() {Message.Create(casella.Handle, &H100, New IntPtr(tasto), IntPtr.Zero)})
            messaggio.Invoke(casella, New Object() {Message.Create(casella.Handle, &H102, New IntPtr(AscW(carattere)), IntPtr.Zero)})
        Next
    End Sub

    ''' <summary>Lets the form paint itself on screen, as it stands before a user clicks.</summary>
    Protected Sub Disegna()
        For volta = 1 To 20
            Application.DoEvents()
            Thread.Sleep(10)
        Next
    End Sub

    ''' <summary>Runs azione, closes each message box it shows and returns their texts.</summary>
    Protected Function Messaggi(azione As Action) As List(Of String)
        Dim testi As New List(Of String)
        ConFinestre(azione,
                    Sub(finestra)
                        testi.Add(CStr(finestra.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(finestra)))
                        finestra.Close()
                    End Sub)
        Return testi
    End Function
End Class
