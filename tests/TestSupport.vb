Imports System.IO
Imports System.Reflection
Imports WindowsApplication1.Database1DataSet1TableAdapters

<Assembly: Timeout(30000)>

''' <summary>
''' Gives each test a fresh copy of Database1.sdf and fresh forms, as the program would have at its
''' start, and collects the exceptions that the forms' event handlers throw.
''' </summary>
Public MustInherit Class ProgramTest
    Protected Shared ReadOnly HandlerErrors As New List(Of Exception)

    Shared Sub New()
        AddHandler Application.ThreadException, Sub(sender, e) HandlerErrors.Add(e.Exception)
    End Sub

    Friend ReadOnly Property Forms As WindowsApplication1.My.MyProject.MyForms
        Get
            Return WindowsApplication1.My.MyProject.Forms
        End Get
    End Property

    <SetUp>
    Public Sub NewProgram()
        HandlerErrors.Clear()
        Forms.Form1 = Nothing
        Forms.Form2 = Nothing
        Forms.Form3 = Nothing
        server1.s1Process = Nothing
        server2.s2Process = Nothing
        server3.s3Process = Nothing
        UseDatabase()
    End Sub

    <TearDown>
    Public Sub StopServers()
        For Each server In {server1.s1Process, server2.s2Process, server3.s3Process}
            Try
                server.Kill()
            Catch
            End Try
        Next
        Assert.That(HandlerErrors, [Is].Empty)
    End Sub

    ''' <summary>
    ''' Points |DataDirectory| at a new copy of the shipped database holding the given configs,
    ''' each a name, a path and a mod line, saved through the program's own table adapter.
    ''' </summary>
    Protected Sub UseDatabase(ParamArray configs As String()())
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        File.Copy(Path.Combine(TestContext.CurrentContext.TestDirectory, "Database1.sdf"), Path.Combine(folder, "Database1.sdf"))
        AppDomain.CurrentDomain.SetData("DataDirectory", folder)
        Dim data As New Database1DataSet1()
        For Each config In configs
            data.ServerList.Rows.Add(Nothing, config(0), config(1), config(2))
        Next
        Dim manager As New TableAdapterManager() With {.ServerListTableAdapter = New ServerListTableAdapter()}
        manager.UpdateAll(data)
    End Sub

    Protected Function ShowForm1() As Form1
        Forms.Form1.Show()
        Application.DoEvents()
        Return Forms.Form1
    End Function

    ''' <summary>
    ''' The main window on a database holding one config, "Sleeper", that runs sleep 30.
    ''' </summary>
    Protected Function ShowWithSleeper() As Form1
        UseDatabase({"Sleeper", "/bin/sleep", "30"})
        Return ShowForm1()
    End Function

    Protected Shared Sub WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 10)
        Dim until = DateTime.Now.AddSeconds(seconds)
        Do Until condition() OrElse DateTime.Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Assert.That(condition(), "gave up waiting after " & seconds & " s")
    End Sub

    ''' <summary>
    ''' Runs an action that may open modal windows: each message box is recorded and answered with
    ''' the button named answer (or its only button), and onDialog is run once in each other modal form.
    ''' </summary>
    Protected Shared Function Answering(ByVal action As Action, Optional ByVal answer As String = "OK", Optional ByVal onDialog As Action(Of Form) = Nothing) As List(Of String)
        Dim messages As New List(Of String)
        Dim seen As New HashSet(Of Form)
        Dim timer As New Timer() With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso seen.Add(f)).ToList()
                    If form.GetType().Name = "MessageBoxForm" Then
                        messages.Add(form.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form).ToString())
                        Dim buttons = form.Controls.OfType(Of Button)()
                        Call If(buttons.FirstOrDefault(Function(b) b.Text.Replace("&", "") = answer), buttons.First()).PerformClick()
                    ElseIf onDialog IsNot Nothing Then
                        form.BeginInvoke(onDialog, form)
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
            Dim quiet = DateTime.Now.AddMilliseconds(300)
            Do While DateTime.Now < quiet
                Application.DoEvents()
            Loop
        Finally
            timer.Dispose()
        End Try
        Return messages
    End Function
End Class
