Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the forms as the program does: on one UI thread with a WinForms synchronization context,
''' the message loop pumped by Application.DoEvents.
''' </summary>
Friend Module Ui

    Friend ReadOnly Property Forms As MathMagicSchool.My.MyProject.MyForms
        Get
            Return MathMagicSchool.My.MyProject.Forms
        End Get
    End Property

    Private ReadOnly lavori As New Concurrent.BlockingCollection(Of Action)()

    ''' <summary>
    ''' One UI thread for all tests, as the program has one: the WinForms synchronization context
    ''' posts Await continuations to the thread that first made it.
    ''' </summary>
    Private ReadOnly threadUi As Thread = AvviaThreadUi()

    Private Function AvviaThreadUi() As Thread
        Dim t As New Thread(Sub()
                                SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
                                For Each lavoro In lavori.GetConsumingEnumerable()
                                    lavoro()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    ''' <summary>
    ''' Runs a test on the UI thread as a new game: the shared flags at their start values, and
    ''' every default form instance disposed afterwards so that the next test gets new forms.
    ''' </summary>
    Sub RunUi(body As Action)
        Dim errore As Exception = Nothing
        Using fatto As New ManualResetEventSlim()
            lavori.Add(Sub()
                           Module1.provesuperate = 0
                           Module1.aiutolettura = False
                           Module1.suoni = True
                           Module1.provasuperataclassificazione = False
                           Module1.provasuperataquantificatori = False
                           Module1.provasuperatacorrispondenza = False
                           Module1.provasuperatatopologia = False
                           Try
                               body()
                           Catch ex As Exception
                               errore = ex
                           End Try
                           Dim istanze = Forms.GetType()
                           For Each membro In istanze.GetFields().Where(Function(c) c.Name.StartsWith("m_") AndAlso GetType(Form).IsAssignableFrom(c.FieldType))
                               If membro.GetValue(Forms) IsNot Nothing Then istanze.GetProperty(membro.Name.Substring(2)).SetValue(Forms, Nothing)
                           Next
                           fatto.Set()
                       End Sub)
            fatto.Wait()
        End Using
        If errore IsNot Nothing Then Throw New Exception(errore.ToString(), errore)
    End Sub

    Function PumpUntil(condizione As Func(Of Boolean), Optional timeoutMs As Integer = 10000) As Boolean
        Dim sw = Stopwatch.StartNew()
        While Not condizione()
            If sw.ElapsedMilliseconds > timeoutMs Then Return False
            Application.DoEvents()
            Thread.Sleep(5)
        End While
        Return True
    End Function

    Sub Pump(ms As Integer)
        PumpUntil(Function() False, ms)
    End Sub

    ''' <summary>Raises a control's event through its protected On... method, as a user action does.</summary>
    Sub Raise(ctrl As Control, metodo As String, e As EventArgs)
        GetType(Control).GetMethod(metodo, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(ctrl, {e})
    End Sub

    Private Declare Function XOpenDisplay Lib "libX11.so.6" (nome As IntPtr) As IntPtr
    Private Declare Function XFlush Lib "libX11.so.6" (schermo As IntPtr) As Integer
    Private Declare Function XTestFakeMotionEvent Lib "libXtst.so.6" (schermo As IntPtr, numero As Integer, x As Integer, y As Integer, ritardo As ULong) As Integer
    Private Declare Function XTestFakeButtonEvent Lib "libXtst.so.6" (schermo As IntPtr, pulsante As UInteger, premuto As Integer, ritardo As ULong) As Integer
    Private ReadOnly schermoX As IntPtr = XOpenDisplay(IntPtr.Zero)

    ''' <summary>Clicks a point of the screen through the X server, as a mouse does: a disabled control gets no click.</summary>
    Sub Clicca(punto As Point)
        XTestFakeMotionEvent(schermoX, -1, punto.X, punto.Y, 0)
        XTestFakeButtonEvent(schermoX, 1, 1, 0)
        XTestFakeButtonEvent(schermoX, 1, 0, 0)
        XFlush(schermoX)
    End Sub

    Function Campo(obj As Object, nome As String) As Object
        Return obj.GetType().GetField(nome, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(obj)
    End Function

End Module
