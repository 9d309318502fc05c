Imports System.Reflection
Imports Microsoft.Win32
Imports DataBaseClassLibrary

''' <summary>
''' What every test shares: a fresh start (the starting WordPool.db in My Documents/quaneno as
''' SplashScreen1 puts it there, no licence value, no open windows), events raised the way
''' WinForms raises them, modal windows answered, and what the speech stand-in printed.
''' </summary>
Friend Module TestSupport

    Public ReadOnly Property Forms As Global.quaneno.My.MyProject.MyForms
        Get
            Return Global.quaneno.My.MyProject.Forms
        End Get
    End Property

    Public ReadOnly Property DataFolder As String
        Get
            Return Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "/quaneno"
        End Get
    End Property

    Private spokenText As New StringWriter()

    Public Sub Fresh()
        ' The speech workers then report back on the thread pool, not on a message loop that
        ' xunit would wait for once the test has returned.
        WindowsFormsSynchronizationContext.AutoInstall = False
        For Each formName As String In {"Main", "Dialog1", "zhuce", "AboutBox", "HelpWeb", "showScore", "SplashScreen1"}
            Forms.GetType().GetProperty(formName).SetValue(Forms, Nothing)
        Next
        For Each leftOver As Form In Application.OpenForms.Cast(Of Form)().ToList()
            leftOver.Dispose()
        Next
        Registry.CurrentUser.DeleteSubKeyTree("ComputerSystemWordKey", False)
        If Directory.Exists(DataFolder) Then Directory.Delete(DataFolder, True)
        Directory.CreateDirectory(DataFolder)
        File.WriteAllBytes(DataFolder & "/WordPool.db", Global.quaneno.My.Resources.WordPool)
        ' The program plays voice/right.wav and voice/wrong.wav from its working folder.
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        spokenText = New StringWriter()
        Console.SetOut(spokenText)
    End Sub

    ''' <summary>Calls a control's protected OnXxx method, as WinForms does for a user's action.</summary>
    Public Sub Raise(ByVal target As Object, ByVal onMethod As String, Optional ByVal args As EventArgs = Nothing)
        target.GetType().GetMethod(onMethod, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, New Type() {If(args Is Nothing, GetType(EventArgs), args.GetType())}, Nothing) _
            .Invoke(target, New Object() {If(args, EventArgs.Empty)})
    End Sub

    ''' <summary>Shows the panel in a form, as Main holds it.</summary>
    Public Function Host(Of T As {Control, New})() As T
        Dim panel As New T With {.Dock = DockStyle.Fill}
        Dim form As New Form With {.ClientSize = New Size(900, 500)}
        form.Controls.Add(panel)
        form.Show()
        Application.DoEvents()
        Return panel
    End Function

    ''' <summary>
    ''' Runs action; each modal window that opens meanwhile (the newest first), once it has stood
    ''' for a tick, is handed to the next answer and then closed. A failed answer, or a modal
    ''' window beyond the answers, fails the test.
    ''' </summary>
    Public Sub WithModals(ByVal action As Action, ByVal ParamArray answers() As Action(Of Form))
        Dim pending As New Queue(Of Action(Of Form))(answers)
        Dim seen As Form = Nothing
        Dim failure As Exception = Nothing
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim modal As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
                If modal Is Nothing Then Exit Sub
                If modal IsNot seen Then
                    seen = modal
                    Exit Sub
                End If
                Try
                    If pending.Count = 0 Then Throw New Exception("Unexpected window: " & MessageText(modal))
                    pending.Dequeue()(modal)
                Catch ex As Exception
                    failure = If(failure, ex)
                End Try
                If modal.Visible Then modal.Close()
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        If failure IsNot Nothing Then Throw New Exception("A modal window's answer failed", failure)
        Assert.Empty(pending)
    End Sub

    ''' <summary>The text of a message box (Mono draws it itself, so it is read from its fields).</summary>
    Public Function MessageText(ByVal box As Form) As String
        Return String.Join("|", box.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic) _
            .Where(Function(f) f.FieldType Is GetType(String)).Select(Function(f) CStr(f.GetValue(box))))
    End Function

    ''' <summary>Runs action and returns the text of the message box it shows.</summary>
    Public Function MessageOf(ByVal action As Action) As String
        Dim text As String = Nothing
        WithModals(action, Sub(box) text = MessageText(box))
        Return text
    End Function

    ''' <summary>What the speech stand-in has printed since Fresh.</summary>
    Public Function Spoken() As String
        Return spokenText.ToString()
    End Function

    ''' <summary>Keeps the message loop running until condition holds (speech runs on background workers).</summary>
    Public Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Double = 5) As Boolean
        Dim until As DateTime = DateTime.Now.AddSeconds(seconds)
        Do Until condition() OrElse DateTime.Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return condition()
    End Function

    Public Function Level(ByVal english As String) As String
        Return Oledbhelper.ExeAll("select english,[level] from WordPool").Rows.Cast(Of DataRow)() _
            .Single(Function(r) CStr(r("english")) = english)("level").ToString()
    End Function

    ''' <summary>Selects a row as a click does.</summary>
    Public Sub Pick(ByVal grid As DataGridView, ByVal row As Integer)
        grid.CurrentCell = grid.Rows(row).Cells(0)
    End Sub

    ''' <summary>
    ''' From row 1 of grid: next, next, then previous, each once both speech workers are idle;
    ''' returns the lines spoken on the previous move.
    ''' </summary>
    Public Function SpokenOnNextNextPrevious(ByVal grid As DataGridView, ByVal nextBox As PictureBox, ByVal previousBox As PictureBox, ByVal ParamArray workers() As ComponentModel.BackgroundWorker) As String()
        Dim idle As Func(Of Boolean) = Function() workers.All(Function(w) Not w.IsBusy)
        Pick(grid, 1)
        Dim before As Integer = 0
        For Each move As PictureBox In {nextBox, nextBox, previousBox}
            WaitFor(idle)
            before = Spoken().Length
            Raise(move, "OnClick")
        Next
        WaitFor(Function() Spoken().Length > before AndAlso idle())
        Return Spoken().Substring(before).Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ''' <summary>
    ''' Runs speak and, while the voice is still speaking heldWord (as a real voice takes its time),
    ''' runs moveOn; then lets the voice go on and returns what was spoken once the workers are idle.
    ''' </summary>
    Public Function SpokenWhileMovingOn(ByVal heldWord As String, ByVal speak As Action, ByVal moveOn As Action, ByVal ParamArray workers() As ComponentModel.BackgroundWorker) As String
        Dim voice As New HeldVoice(heldWord)
        spokenText = voice
        Console.SetOut(voice)
        Try
            speak()
            Assert.True(voice.Speaking.Wait(5000), heldWord & " was not spoken")
            moveOn()
        Finally
            voice.Released.Set()
        End Try
        WaitFor(Function() workers.All(Function(w) Not w.IsBusy))
        Return Spoken()
    End Function

    ''' <summary>What the speech stand-in prints, held at the first line that speaks word until Released.</summary>
    Private Class HeldVoice
        Inherits StringWriter

        Private ReadOnly word As String
        Public ReadOnly Speaking As New Threading.ManualResetEventSlim()
        Public ReadOnly Released As New Threading.ManualResetEventSlim()

        Public Sub New(ByVal word As String)
            Me.word = word
        End Sub

        Public Overrides Sub WriteLine(ByVal value As String)
            If value.EndsWith("]: " & word) AndAlso Not Speaking.IsSet Then
                Speaking.Set()
                Released.Wait()
            End If
            MyBase.WriteLine(value)
        End Sub
    End Class

    ''' <summary>Assert.Same for pictures, which xunit would otherwise try to print.</summary>
    Public Sub AssertShows(ByVal image As Image, ByVal box As PictureBox)
        Assert.True(box.Image Is image, box.Name & " shows another picture")
    End Sub

    Public Function GridColumn(ByVal grid As DataGridView, ByVal column As String) As String()
        Return grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(column).Value)).ToArray()
    End Function

End Module

''' <summary>A test class whose every test starts fresh and leaves nothing open behind it.</summary>
Public MustInherit Class FreshTest
    Implements IDisposable

    Protected Sub New()
        Fresh()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Fresh()
    End Sub
End Class
