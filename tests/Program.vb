<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program as Sub Main does, on a database made from banddata.sql in a new folder, and
''' runs a test from inside its message loop: the forms' default instances belong to that thread.
''' The receiver is the stand-in that stubs/run puts behind /dev/ttyUSB0, with 145.500 MHz on the
''' air (the README's test command).
''' </summary>
Module Program

    Public Const OnAir As Integer = 145500000

    ''' <summary>Whether Timer1 ran when the main window opened; Start stops it for the test.</summary>
    Public TimerStarted As Boolean

    ''' <summary>
    ''' Set by a test whose action closes the main window through the program's message loop:
    ''' Start then leaves the window to the program, for 5 seconds at most.
    ''' </summary>
    Public ClosesItself As Boolean

    Private intLogRegels As Integer = 0

    Public ReadOnly Property Window As frmMain
        Get
            Return DalraVio.My.MyProject.Forms.frmMain
        End Get
    End Property

    ''' <summary>
    ''' Makes a new database in a new folder, adds the SQL given, starts the program on it and runs
    ''' the test once the main window is open.
    ''' </summary>
    Sub Run(ByVal test As Action, ByVal ParamArray setupSql() As String)
        Dim strMap As String = IO.Path.Combine(IO.Path.GetTempPath(), "dalravio-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(strMap)
        Environment.CurrentDirectory = strMap
        ' The program's own OleDbConnection, which System.Data's shares a name with here
        myConnection = Activator.CreateInstance(GetType(clsSerial).Assembly.GetType("System.Data.OleDb.OleDbConnection"), GlobstrConnstring)
        myConnection.Open()
        For Each strSql As String In setupSql
            DatabaseCommand(strSql)
        Next
        Start(test)
    End Sub

    ''' <summary>
    ''' Starts the program on the database in the current folder with the state of a new process,
    ''' runs the test once the main window is open, then closes the window. The scan timer is
    ''' stopped before its first tick: Tick runs it.
    ''' </summary>
    Sub Start(ByVal test As Action)
        For Each lijst As ArrayList In {arrStepsize, arrModes, arrSquelchValues, arrKanaalStepsize, arrToneFrequency, arrDCScode}
            lijst.Clear()
        Next
        GlobintBankScanKanaalPositie = 0
        GlobintBankScanDown = 0
        GlobintScanRangeDown = 0
        GlobintDelayed = 0
        GlobboolBusy = False
        GlobForceScan = True
        GloBdintPrioStaatAan = 0
        GloBdPrioStartTime = Now
        GlobLastSendATT = 0
        GlobLastSendSquelch = 0
        GlobLastSendFrequency = 0
        GlobLastSendMode = 0
        GlobStatusLamp = 0
        GlobStatuslampForced = 0
        ' The receiver starts where no signal is
        objSerialPort.Initialise("/dev/ttyUSB0")
        SendCommand("fq 00000000000,0")
        Received()

        Dim failure As Exception = Nothing
        Dim form As frmMain = Window
        AddHandler form.Load, Sub()
                                  TimerStarted = form.Timer1.Enabled
                                  form.Timer1.Stop()
                              End Sub
        Dim waakhond As Timer = Nothing
        ClosesItself = False
        Dim idle As EventHandler = Nothing
        idle = Sub()
                   RemoveHandler Application.Idle, idle
                   BewaakDialogen()
                   Try
                       test()
                   Catch ex As Exception
                       failure = ex
                   End Try
                   If Not ClosesItself Then
                       form.Close()
                   Else
                       waakhond = New Timer With {.Interval = 5000}
                       AddHandler waakhond.Tick, Sub()
                                                     waakhond.Stop()
                                                     failure = New InvalidOperationException("The program did not close its window")
                                                     form.Close()
                                                 End Sub
                       waakhond.Start()
                   End If
               End Sub
        AddHandler Application.Idle, idle
        DialoogFout = Nothing
        modInitialiseren.Main()
        Bewaker.Dispose()
        If waakhond IsNot Nothing Then waakhond.Dispose()
        failure = If(failure, DialoogFout)
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Passes of Timer1's work, as its Tick runs it.</summary>
    Sub Tick(Optional ByVal intKeer As Integer = 1)
        For i As Integer = 1 To intKeer
            Verwerktaak()
            Window.Timer1.Stop()
        Next
    End Sub

    ''' <summary>The commands that reached the receiver since the last call.</summary>
    Function Received() As String()
        Dim regels() As String = IO.File.ReadAllLines(Environment.GetEnvironmentVariable("RECEIVER_LOG"))
        Dim nieuw() As String = regels.Skip(intLogRegels).ToArray
        intLogRegels = regels.Length
        Return nieuw
    End Function

    Private ReadOnly Stappen As New Queue(Of Action(Of Form))
    Private ReadOnly Behandeld As New List(Of Form)
    Private DialoogFout As Exception
    Private Bewaker As Timer

    ''' <summary>
    ''' Watches, from the program's message loop, for each dialog that the program shows: the next
    ''' step of WithDialogs runs on it, and a dialog that no step expects fails the test and is
    ''' closed, so that a test can't hang on it.
    ''' </summary>
    Private Sub BewaakDialogen()
        Dim klok As New Timer With {.Interval = 50}
        Bewaker = klok
        AddHandler klok.Tick,
            Sub()
                Dim dialoog As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(
                    Function(f) f.Modal AndAlso f.Visible AndAlso Not Behandeld.Contains(f))
                If dialoog Is Nothing Then Return
                klok.Dispose()
                Behandeld.Add(dialoog)
                Dim verborgen As EventHandler = Nothing
                verborgen = Sub()
                                RemoveHandler dialoog.VisibleChanged, verborgen
                                Behandeld.Remove(dialoog)
                            End Sub
                AddHandler dialoog.VisibleChanged, verborgen
                BewaakDialogen()    ' a step may open the next dialog
                Try
                    If Stappen.Count = 0 Then Throw New InvalidOperationException("Unexpected dialog: " & dialoog.Text)
                    Stappen.Dequeue()(dialoog)
                Catch ex As Exception
                    If DialoogFout Is Nothing Then DialoogFout = ex
                    dialoog.Close()
                End Try
            End Sub
        klok.Start()
    End Sub

    ''' <summary>
    ''' Runs open, which shows dialogs. Each step runs, in order, on the next dialog that the
    ''' program shows, and must close or answer it.
    ''' </summary>
    Sub WithDialogs(ByVal open As Action, ByVal ParamArray steps() As Action(Of Form))
        For Each stap As Action(Of Form) In steps
            Stappen.Enqueue(stap)
        Next
        open()
        Dim intOver As Integer = Stappen.Count
        Stappen.Clear()
        If DialoogFout IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(DialoogFout).Throw()
        Assert.Equal(0, intOver)
    End Sub

    ''' <summary>Raises a control's event as the user's input does, through its On... method.</summary>
    Sub Raise(ByVal control As Control, ByVal strMethod As String, ByVal e As EventArgs)
        control.GetType().GetMethod(strMethod, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance,
                                    Nothing, {e.GetType()}, Nothing).Invoke(control, {e})
    End Sub

    ''' <summary>Answers a message box, as its button does.</summary>
    Sub Answer(ByVal box As Form, ByVal result As DialogResult)
        box.DialogResult = result
    End Sub

    ''' <summary>The text of a message box.</summary>
    Function MessageText(ByVal box As Form) As String
        Return box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)
    End Function

    ''' <summary>SQL that adds a channel to a bank.</summary>
    Function Channel(ByVal strBank As String, ByVal intNummer As Integer, ByVal intFreq As Integer, Optional ByVal strOverig As String = "") As String
        Return "INSERT INTO channels (channel, bankname, freqname, freqdescription, freq) VALUES (" &
            intNummer & ", '" & strBank & "', 'CH" & intNummer & "', 'Channel " & intNummer & "', " & intFreq & ")" &
            If(strOverig = "", "", "; UPDATE channels SET " & strOverig & " WHERE bankname='" & strBank & "' AND channel=" & intNummer)
    End Function

    Function Value(ByVal strSql As String) As Object
        Return DatabaseLeesDataTabel(strSql).Rows(0)(0)
    End Function

End Module
