Imports System.Reflection
Imports System.Threading
Imports Microsoft.Win32

' The tests share the program's one thread and its default forms, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program as a user does. Every step runs on one thread with a message loop, since
''' My.Forms keeps the program's default form instances per thread.
''' </summary>
Friend Module Ui
    Private ReadOnly Owner As Control = StartLoop()

    Private Function StartLoop() As Control
        Dim Ready As New ManualResetEvent(False)
        Dim Created As Control = Nothing
        Dim UiThread As New Thread(Sub()
                                       Created = New Control()
                                       Dim Handle As IntPtr = Created.Handle
                                       Ready.Set()
                                       Application.Run()
                                   End Sub)
        UiThread.IsBackground = True
        UiThread.SetApartmentState(ApartmentState.STA)
        UiThread.Start()
        Ready.WaitOne()
        Return Created
    End Function

    Public ReadOnly Property Forms As FixMe__1._0._0._0.My.MyProject.MyForms
        Get
            Return FixMe__1._0._0._0.My.MyProject.Forms
        End Get
    End Property

    Public ReadOnly Property Saved As FixMe__1._0._0._0.My.MySettings
        Get
            Return FixMe__1._0._0._0.My.MySettings.Default
        End Get
    End Property

    ''' <summary>Runs the steps on the program's thread, from a new start: no open form, the
    ''' default settings, no scanned registry keys and an empty stand-ins' log.</summary>
    Public Sub Run(ByVal steps As Action)
        Dim Failure As Exception = Nothing
        Owner.Invoke(Sub()
                         Try
                             Forms.Main = Nothing
                             Forms.FirstScreen = Nothing
                             Forms.Settings = Nothing
                             Forms.Processes = Nothing
                             Forms.RegistryErrors = Nothing
                             Forms.Attention = Nothing
                             Forms.Installer = Nothing
                             Saved.Theme = "Blue"
                             Saved.Splash = "On"
                             Saved.Save()
                             For Each Name As String In {"SYSTEM", "SOFTWARE"}
                                 Registry.LocalMachine.DeleteSubKeyTree(Name, False)
                             Next
                             For Each Name As String In {"Control Panel", "Software"}
                                 Registry.CurrentUser.DeleteSubKeyTree(Name, False)
                             Next
                             IO.File.Delete(StandInLog)
                             steps()
                         Catch ex As Exception
                             Failure = ex
                         End Try
                     End Sub)
        If Failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Failure).Throw()
    End Sub

    ''' <summary>Does the steps, answering each message box they open, and gives the boxes' texts.</summary>
    Public Function Answering(ByVal steps As Action) As List(Of String)
        Dim Texts As New List(Of String)
        Dim Answer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler Answer.Tick, Sub()
                                    For Each Box As Form In Application.OpenForms.Cast(Of Form).ToList()
                                        If Box.GetType().Name = "MessageBoxForm" AndAlso Box.Visible Then
                                            Texts.Add(Box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Box))
                                            Box.Close()
                                        End If
                                    Next
                                End Sub
        Answer.Start()
        Try
            steps()
        Finally
            Answer.Dispose()
        End Try
        Return Texts
    End Function

    ''' <summary>Clicks a control that has no PerformClick, such as a label or a picture.</summary>
    Public Sub Click(ByVal target As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {EventArgs.Empty})
    End Sub

    Public ReadOnly Property StandInLog As String
        Get
            Return If(Environment.GetEnvironmentVariable("STAND_IN_LOG"), IO.Path.Combine(Environment.GetEnvironmentVariable("HOME"), ".fixme-stand-ins.log"))
        End Get
    End Property

    ''' <summary>Waits up to ten seconds for the stand-ins' log to hold the line.</summary>
    Public Function Logged(ByVal line As String) As Boolean
        Dim Until As Date = Now.AddSeconds(10)
        Do
            If IO.File.Exists(StandInLog) AndAlso IO.File.ReadAllLines(StandInLog).Contains(line) Then Return True
            Application.DoEvents()
            Thread.Sleep(100)
        Loop While Now < Until
        Return False
    End Function
End Module
