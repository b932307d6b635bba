Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports QuickParam

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test on a thread of its own, so that it gets fresh default instances of the program's
''' forms (My.Forms keeps them per thread), answers the message boxes the program opens, and reads
''' the memory file of the device stand-in that the test command starts on DevicePort.
''' </summary>
Friend Module Ui
    Public Const DevicePort As String = "/dev/ttyUSB0"
    Public Const SilentPort As String = "/dev/ttyUSB9"
    Public ReadOnly Messages As New List(Of String)

    Sub Run(body As Action, Optional answer As DialogResult = DialogResult.OK)
        Dim failure As Exception = Nothing
        Messages.Clear()
        File.Delete(Path.Combine(Environment.CurrentDirectory, "QuickParam.ini"))
        Dim worker As New Thread(
            Sub()
                Dim answered As New HashSet(Of Form)
                Dim boxes As New System.Windows.Forms.Timer With {.Interval = 50}
                AddHandler boxes.Tick,
                    Sub()
                        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso answered.Add(f)).ToList()
                            Messages.Add(String.Join(" ", box.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance).Where(Function(f) f.FieldType Is GetType(String)).Select(Function(f) f.GetValue(box))))
                            box.DialogResult = answer
                        Next
                    End Sub
                boxes.Start()
                Try
                    body()
                Catch ex As Exception
                    failure = If(TypeOf ex Is TargetInvocationException, ex.InnerException, ex)
                End Try
                boxes.Stop()
                For Each open In Application.OpenForms.Cast(Of Form)().ToList()
                    open.Dispose()
                Next
            End Sub)
        worker.SetApartmentState(ApartmentState.STA)
        worker.Start()
        worker.Join()
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>
    ''' Opens the main window with the port and baud rate stored in QuickParam.ini, as the program
    ''' starts it. Its licence holds one code per tab, of the test's own: "RW" (in license_1) keeps
    ''' a tab, "RO" (in license_2) disables its writing, "--" (in neither) removes it.
    ''' </summary>
    Function OpenMain(Optional port As String = DevicePort, Optional codes As String = "RWRWRWRWRWRWRWRWRW") As Form1
        File.WriteAllText("QuickParam.ini", "COM-PORT: " & port & vbCrLf & "Baudrate: 9600" & vbCrLf & "Licence: " & codes & "-T" & vbCrLf)
        Global.QuickParam.My.MyProject.Forms.License.license_1 = "RW"
        Global.QuickParam.My.MyProject.Forms.License.license_2 = "RO"
        Dim main As Form1 = Global.QuickParam.My.MyProject.Forms.Form1
        main.Show()
        Return main
    End Function

    ''' <summary>Calls one of the form's own (private) functions or handlers.</summary>
    Function Job(target As Object, name As String, ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(target, args)
    End Function

    ''' <summary>
    ''' Answers the next showing of one of the program's file dialogs with a path, as a user types
    ''' the name and presses Open or Save.
    ''' </summary>
    Sub AnswerFile(dialog As FileDialog, path As String)
        Dim hidden = BindingFlags.NonPublic Or BindingFlags.Instance
        Dim answer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler answer.Tick,
            Sub()
                Dim shown As Form = GetType(CommonDialog).GetField("form", hidden).GetValue(dialog)
                If shown Is Nothing OrElse Not shown.Visible Then Return
                answer.Stop()
                CType(GetType(FileDialog).GetField("fileNameComboBox", hidden).GetValue(dialog), ComboBox).Text = path
                GetType(FileDialog).GetMethod("OnClickOpenSaveButton", hidden).Invoke(dialog, {dialog, EventArgs.Empty})
            End Sub
        answer.Start()
    End Sub

    ''' <summary>The stand-in's memory: "C5 05 03" (key, array, element) to the stored bytes.</summary>
    Function Memory() As Dictionary(Of String, Byte())
        Return File.ReadAllLines(Environment.GetEnvironmentVariable("QUICKPARAM_DEVICE_MEMORY")).Where(Function(l) l.Contains(":") AndAlso Not l.StartsWith("#")).ToDictionary(Function(l) l.Split(":"c)(0), Function(l) l.Split(":"c)(1).Split({" "c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(h) Convert.ToByte(h, 16)).ToArray())
    End Function

    ''' <summary>The value stored for a parameter, as a read shows it: byte 5 low, byte 6 high.</summary>
    Function Stored(name As String) As String
        Dim entry As Byte() = Nothing
        If Not Memory().TryGetValue(String.Format("C5 {0:X2} {1:X2}", EmpfParam.SelectValues(name, "ArrNr"), EmpfParam.SelectValues(name, "ElemNr")), entry) Then Return "0"
        Return (entry(1) * 256 + entry(0)).ToString()
    End Function

    ''' <summary>
    ''' Reads a tab through its own function and checks each field against the stand-in's memory,
    ''' then types new values, writes them and checks that the memory holds them.
    ''' </summary>
    Sub ReadAndWrite(main As Form1, tab As String, fields As Dictionary(Of String, String))
        Assert.Equal(0, Job(main, "read_" & tab & "_daten"))
        Assert.Equal("read OK", main.ToolStripStatusLabel3.Text)
        For Each field In fields
            Assert.Equal(Stored(field.Value), main.Controls.Find(field.Key, True)(0).Text)
        Next
        Dim typed As Integer = 300
        For Each field In fields
            typed += 7
            main.Controls.Find(field.Key, True)(0).Text = typed.ToString()
        Next
        Assert.Equal(0, Job(main, "write_" & tab & "_daten"))
        Assert.Equal("write OK", main.ToolStripStatusLabel3.Text)
        For Each field In fields
            Assert.Equal(main.Controls.Find(field.Key, True)(0).Text, Stored(field.Value))
        Next
    End Sub

    ''' <summary>Field names to parameter names for a group of channels, 1 to 20 unless given.</summary>
    Function Channels(box As String, param As String, Optional first As Integer = 1, Optional last As Integer = 20) As Dictionary(Of String, String)
        Return Enumerable.Range(first, last - first + 1).ToDictionary(Function(n) box & n, Function(n) param & n)
    End Function
End Module
