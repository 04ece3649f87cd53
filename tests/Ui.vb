Imports System.Collections.Concurrent
Imports System.Net
Imports System.Reflection
Imports System.Threading
Imports App = 택배조회_프로그램.My.MyProject

' All tests share one collection: they run one at a time with the courier stand-in started once, and
' Par.ini is removed when they end.
<CollectionDefinition("UI")>
Public Class UiCollection
    Implements ICollectionFixture(Of Session)
End Class

Public Class Session
    Implements IDisposable

    Public Sub New()
        Dim port = CType(CourierStandIn.Start(0).LocalEndpoint, IPEndPoint).Port
        WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", port)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Run(AddressOf Ui.Fresh)
    End Sub
End Class

' The program's default instances (My.Forms) belong to the thread that uses them, so every test runs
' its body on one UI thread, as the program itself runs on one.
Module Ui
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private ReadOnly Timers As New List(Of System.Windows.Forms.Timer)
    ' The modal windows answered, as "caption|text" (the text of a message box).
    Public ReadOnly Seen As New List(Of String)
    Public ReadOnly ParIni As String = Path.Combine(Path.GetDirectoryName(GetType(App).Assembly.Location), "Par.ini")

    Sub Run(body As Action)
        Static thread As Thread
        If thread Is Nothing Then
            thread = New Thread(Sub()
                                    For Each item In Work.GetConsumingEnumerable()
                                        item()
                                    Next
                                End Sub) With {.IsBackground = True}
            thread.SetApartmentState(ApartmentState.STA)
            thread.Start()
        End If
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        Work.Add(Sub()
                     Try
                         body()
                     Catch ex As Exception
                         failure = ex
                     Finally
                         Timers.ForEach(Sub(t) t.Dispose())
                         Timers.Clear()
                         done.Set()
                     End Try
                 End Sub)
        done.Wait()
        If failure IsNot Nothing Then Throw New Exception(failure.ToString(), failure)
    End Sub

    ReadOnly Property Forms As App.MyForms
        Get
            Return App.Forms
        End Get
    End Property

    ''' <summary>Disposes every default form and removes Par.ini, as before a first run.</summary>
    Sub Fresh()
        For Each field In GetType(App.MyForms).GetFields(BindingFlags.Instance Or BindingFlags.Public)
            If TypeOf field.GetValue(Forms) Is Form Then CType(field.GetValue(Forms), Form).Dispose()
            field.SetValue(Forms, Nothing)
        Next
        File.Delete(ParIni)
        Seen.Clear()
    End Sub

    ''' <summary>
    ''' Answers the modal windows that open next, in order, as a user would: each reply is the text
    ''' of the button to press, and for a file dialog the button and the file name ("Open|/tmp/a.csv").
    ''' A new timer answers the rest, so a window that opens inside a press (a file dialog's question
    ''' whether to overwrite) is answered too.
    ''' </summary>
    Sub Answer(ParamArray replies As String())
        Dim queue As New Queue(Of String)(replies)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim box = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal)
                                   If box Is Nothing Then Return
                                   Dim text = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                   Seen.Add(box.Text & "|" & If(text Is Nothing, "", text.GetValue(box)))
                                   Dim reply = queue.Dequeue().Split("|"c)
                                   timer.Stop()
                                   If queue.Count > 0 Then Answer(queue.ToArray())
                                   If reply.Length > 1 Then All(box).Last(Function(c) c.GetType() Is GetType(ComboBox)).Text = reply(1)
                                   All(box).OfType(Of Button).First(Function(b) b.Text = reply(0)).PerformClick()
                               End Sub
        Timers.Add(timer)
        timer.Start()
    End Sub

    Iterator Function All(parent As Control) As IEnumerable(Of Control)
        For Each c As Control In parent.Controls
            Yield c
            For Each d In All(c)
                Yield d
            Next
        Next
    End Function

    ''' <summary>Each row of a list as its cells joined by "|".</summary>
    Function Rows(list As ListView) As String()
        Return list.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))).ToArray()
    End Function

    ''' <summary>Picks a courier and a number on the main window and presses the search button.</summary>
    Sub Lookup(company As String, number As String)
        Forms.Form1.Show()
        Forms.Form1.Company.Text = company
        Forms.Form1.PerNum_Text.Text = number
        Forms.Form1.Button1.PerformClick()
    End Sub

    ''' <summary>Raises a control's event through its On... method, as a click on it does.</summary>
    Sub Raise(control As Control, handler As String, args As EventArgs)
        GetType(Control).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {args})
    End Sub

    ''' <summary>Selects a row and raises the list's mouse event, as a double- or right-click on it.</summary>
    Sub ClickRow(list As ListView, index As Integer, handler As String, Optional button As MouseButtons = MouseButtons.Left)
        list.Items(index).Selected = True
        list.FocusedItem = list.Items(index)
        Dim at = list.Items(index).Bounds.Location + New Drawing.Size(2, 2)
        Raise(list, handler, New MouseEventArgs(button, 2, at.X, at.Y, 0))
    End Sub
End Module
