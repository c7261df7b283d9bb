Imports System.Linq
Imports System.Threading
Imports HAT360

''' <summary>
''' One UI thread for every test: an STA thread running a message loop that owns the main window
''' and every page, and answers MsgBox/InputBox dialogs from a queue.
''' </summary>
Public Module Support
    Private ReadOnly startLock As New Object
    Private mainWindow As Frm_Main
    Private ReadOnly answers As New Queue(Of String)
    Private WithEvents answerer As System.Windows.Forms.Timer

    ''' <summary>Prompts of the dialogs answered so far.</summary>
    Public ReadOnly Property DialogTexts As New List(Of String)

    ''' <summary>The real main window, created and shown once on the UI thread.</summary>
    Public ReadOnly Property Main As Frm_Main
        Get
            Start()
            Return mainWindow
        End Get
    End Property

    Private Sub Start()
        SyncLock startLock
            If mainWindow IsNot Nothing Then Return
            Dim started As New ManualResetEvent(False)
            Dim ui As New Thread(Sub()
                                     answerer = New System.Windows.Forms.Timer With {.Interval = 100}
                                     answerer.Start()
                                     Dim window As New Frm_Main()
                                     window.Show()
                                     mainWindow = window
                                     started.Set()
                                     Application.Run()
                                 End Sub)
            ui.SetApartmentState(ApartmentState.STA)
            ui.IsBackground = True
            ui.Start()
            started.WaitOne()
            AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() StopUi(ui)
        End SyncLock
    End Sub

    ''' <summary>
    ''' Closes the windows on their own thread and ends its loop, so that no window is left for the
    ''' finalizers when the test domain unloads.
    ''' </summary>
    Private Sub StopUi(ui As Thread)
        Try
            mainWindow.Invoke(Sub()
                                  If Common.COM.IsOpen Then Common.COM.Close()
                                  mainWindow.Close()
                                  Application.ExitThread()
                              End Sub)
            ui.Join(5000)
        Catch ex As Exception
            Console.WriteLine("UI thread did not stop: " & ex.Message)
        End Try
    End Sub

    Public Sub Ui(action As Action)
        Start()
        mainWindow.Invoke(action)
    End Sub

    Public Function Ui(Of T)(f As Func(Of T)) As T
        Start()
        Return CType(mainWindow.Invoke(f), T)
    End Function

    ''' <summary>Evaluates cond on the UI thread until it holds, while the UI keeps running.</summary>
    Public Function WaitFor(cond As Func(Of Boolean), Optional timeoutMs As Integer = 10000) As Boolean
        Dim watch = Stopwatch.StartNew()
        Do
            If Ui(cond) Then Return True
            If watch.ElapsedMilliseconds > timeoutMs Then Return False
            Thread.Sleep(50)
        Loop
    End Function

    ''' <summary>Selects the tree node with this key, as a click does, and returns the page it opened.</summary>
    Public Function OpenPage(nodeKey As String) As Form
        Return Ui(Function()
                      Dim tree = Main.TreeView1
                      ' Cleared first, so that a node already selected opens its page again.
                      tree.SelectedNode = Nothing
                      tree.SelectedNode = tree.Nodes.Find(nodeKey, True)(0)
                      Return Common.fr
                  End Function)
    End Function

    ''' <summary>Opens the port through the main window's own controls (9600 baud, stop bits 1).</summary>
    Public Sub Connect(port As String)
        Ui(Sub()
               Main.CmbPortName.Text = port
               Main.CmbBaudRate.SelectedItem = "9600"
               Main.CmbStopBits.SelectedItem = "1"
           End Sub)
        ' Clicked without waiting: a port that does not open shows a MsgBox.
        Main.BeginInvoke(New Action(Sub() Main.BtnOpen.PerformClick()))
        If Not WaitFor(Function() Common.ComCmd.isOpen, 5000) Then
            Answer("OK")
            Throw New InvalidOperationException("port did not open: " & port)
        End If
        ' The first cycles (Case 1 to 3) drop pending commands and read the module info.
        WaitFor(Function() WorkNum = 1 AndAlso Not Common.ComCmd.RModeConfig, 20000)
    End Sub

    ''' <summary>Closes the port through the main window and waits until the poll cycle has let go of it.</summary>
    Public Sub Disconnect()
        Ui(Sub()
               If Common.ComCmd.isOpen Then Main.BtnOpen.PerformClick()
           End Sub)
        WaitFor(Function() Not Common.Com_Hold, 20000)
    End Sub

    ''' <summary>
    ''' Answers for the next dialogs in order: for an InputBox the text to enter (then OK) or
    ''' "Cancel"; for a MsgBox the button "OK", "Retry" or "Cancel".
    ''' </summary>
    Public Sub Answer(ParamArray texts As String())
        SyncLock answers
            For Each t In texts
                answers.Enqueue(t)
            Next
        End SyncLock
    End Sub

    ''' <summary>Drops the answers no dialog took, so that they answer no later test's dialog.</summary>
    Public Sub ForgetAnswers()
        SyncLock answers
            answers.Clear()
        End SyncLock
    End Sub

    Private Sub Answerer_Tick(sender As Object, e As EventArgs) Handles answerer.Tick
        Dim dialog As Form = Nothing
        For Each f As Form In Application.OpenForms
            If f.Visible AndAlso IsDialog(f) Then dialog = f
        Next
        If dialog Is Nothing Then Return
        Dim reply As String
        SyncLock answers
            If answers.Count = 0 Then Return
            reply = answers.Dequeue()
        End SyncLock

        Dim box = FindAll(Of TextBox)(dialog).FirstOrDefault()
        If box Is Nothing Then
            ' Mono's MessageBoxForm paints its text itself.
            DialogTexts.Add(CStr(dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(dialog)))
        Else
            DialogTexts.Add(FindAll(Of Label)(dialog).First().Text)
            If reply <> "Cancel" Then
                box.Text = reply
                reply = "OK"
            End If
        End If
        FindAll(Of Button)(dialog).First(Function(b) b.Text.Replace("&", "") = reply).PerformClick()
    End Sub

    ''' <summary>MsgBox shows a MessageBoxForm; InputBox a plain Form of its own with a text box.</summary>
    Private Function IsDialog(f As Form) As Boolean
        Return f.GetType().Name = "MessageBoxForm" OrElse
            (f.GetType() Is GetType(Form) AndAlso FindAll(Of TextBox)(f).Any())
    End Function

    Private Function FindAll(Of T As Control)(parent As Control) As IEnumerable(Of T)
        Dim found As New List(Of T)
        For Each c As Control In parent.Controls
            If TypeOf c Is T Then found.Add(CType(c, T))
            found.AddRange(FindAll(Of T)(c))
        Next
        Return found
    End Function
End Module
