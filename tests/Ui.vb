Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs all form work on one thread with a message loop, as the program does: the default form
''' instances (My.Forms) belong to the thread that first asks for them.
''' </summary>
Module Ui
    Private loopControl As Control
    Private main As Speed.Form2

    ''' <summary>A control of the form thread, which is started at the first call.</summary>
    Private ReadOnly Property FormThread As Control
        Get
            If loopControl Is Nothing Then StartLoop()
            Return loopControl
        End Get
    End Property

    Private Sub StartLoop()
        Dim ready As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                ' Dates and numbers read the same on every machine.
                                Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture
                                loopControl = New Control()
                                loopControl.CreateControl()
                                ready.Set()
                                Application.Run()
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        ready.WaitOne()
    End Sub

    Sub Run(ByVal work As Action)
        FormThread.Invoke(work)
    End Sub

    Function Run(Of T)(ByVal work As Func(Of T)) As T
        Return CType(FormThread.Invoke(work), T)
    End Function

    ''' <summary>Starts work that opens a modal dialog and returns at once.</summary>
    Sub Post(ByVal work As Action)
        FormThread.BeginInvoke(work)
    End Sub

    ''' <summary>Calls a protected On... method of a control, which raises the event as a user does.</summary>
    Sub Raise(ByVal target As Object, ByVal onMethod As String, ByVal args As EventArgs)
        Dim m As MethodInfo = Nothing
        Dim t As Type = target.GetType()
        While m Is Nothing
            m = t.GetMethod(onMethod, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public, Nothing, New Type() {args.GetType()}, Nothing)
            t = t.BaseType
        End While
        m.Invoke(target, New Object() {args})
    End Sub

    Sub Click(ByVal target As Control)
        Raise(target, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>Closes the main form, if there is one, and starts the program's main form anew.</summary>
    Function StartAnew() As Speed.Form2
        If main IsNot Nothing Then Run(Sub() main.Close())
        Return MainForm
    End Function

    ''' <summary>
    ''' The main form as the program's start creates it (MyApplication.OnCreateMainForm), shown,
    ''' so that its Load has run. Average.xml and PowerCorr.xml are removed first, as on a new
    ''' install.
    ''' </summary>
    ReadOnly Property MainForm As Speed.Form2
        Get
            If main Is Nothing OrElse main.IsDisposed Then
                Run(Sub()
                        IO.File.Delete(IO.Path.Combine(Application.StartupPath, "Average.xml"))
                        IO.File.Delete(IO.Path.Combine(Application.StartupPath, "PowerCorr.xml"))
                        Dim app As New Speed.My.MyApplication()
                        Dim base As Type = GetType(Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase)
                        base.GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
                        main = CType(base.GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app, Nothing), Speed.Form2)
                        main.Show()
                    End Sub)
            End If
            Return main
        End Get
    End Property
End Module

Module Waiting
    ''' <summary>Waits, outside the form thread, until the condition holds on it.</summary>
    Sub WaitUntil(ByVal condition As Func(Of Boolean), ByVal what As String)
        For i As Integer = 1 To 100
            If Run(condition) Then Return
            Threading.Thread.Sleep(100)
        Next
        Throw New TimeoutException(what)
    End Sub

    ''' <summary>Waits until a form with this caption is shown, and returns it.</summary>
    Function WaitForForm(ByVal caption As String) As Form
        Dim found As Form = Nothing
        WaitUntil(Function()
                      found = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Visible AndAlso x.Text = caption)
                      Return found IsNot Nothing
                  End Function, caption & " was not shown")
        Return found
    End Function
End Module

Module Data
    ''' <summary>The repository's root folder (the test assembly is in tests/bin/Debug/net48).</summary>
    ReadOnly Property RepoRoot As String
        Get
            Return IO.Path.GetFullPath(IO.Path.Combine(DataFolder, "..", "..", "..", "..", ".."))
        End Get
    End Property

    ''' <summary>Opens the Average tab on a new Average.xml: one input row and the result row.</summary>
    Function NewAverage(ByVal f As Speed.Form2) As DataGridView
        f.TabControl.SelectedTab = f.tbAverage
        IO.File.Delete(f.FullPath)
        f.dsAverage.Tables(0).Rows.Clear()
        f.InitAv()
        Return f.dgAverage
    End Function

    ''' <summary>Imports tests/data/route.csv through Route's import button and the open-file dialog.</summary>
    Sub ImportRoute(ByVal f As Speed.Form2)
        Run(Sub() f.TabControl.SelectedTab = f.tbRoot)
        Post(Sub() f.btnImportFromECDIS.PerformClick())
        Dim dialog As Form = WaitForForm("Select a Passage Plan to open.")
        Run(Sub()
                Dim fileName As ComboBox = dialog.Controls.OfType(Of ComboBox)().First(Function(c) Not c.Text.Contains("*"))
                fileName.Text = IO.Path.GetFullPath(IO.Path.Combine(DataFolder, "route.csv"))
                dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
            End Sub)
        WaitUntil(Function() Not dialog.Visible AndAlso f.cbWPs.Items.Count = 4, "the route was not imported")
    End Sub

    ''' <summary>The tests' data files, copied beside the test assembly (not its shadow copy).</summary>
    ReadOnly Property DataFolder As String
        Get
            Return IO.Path.Combine(IO.Path.GetDirectoryName(New Uri(GetType(Data).Assembly.CodeBase).LocalPath), "data")
        End Get
    End Property
End Module
