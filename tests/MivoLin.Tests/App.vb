Imports System.Collections.Concurrent
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on one UI thread, against a data folder of the tests' own
''' (XDG_CONFIG_HOME), and answers the modal dialogs the program opens.
''' </summary>
Public NotInheritable Class App
    Public Shared ReadOnly ConfigDir As String = IO.Path.Combine(IO.Path.GetTempPath(), "mivolin-tests-" & Process.GetCurrentProcess().Id)
    Public Shared ReadOnly DataDir As String = IO.Path.Combine(ConfigDir, "MivoLin")
    Public Shared ReadOnly DataFile As String = IO.Path.Combine(DataDir, "APLdata.aplx")
    ''' <summary>Captions and texts of the dialogs no test expected; they are cancelled and fail the test.</summary>
    Public Shared ReadOnly Unexpected As New List(Of String)
    Private Shared ReadOnly work As New BlockingCollection(Of Action)
    Private Shared ReadOnly answers As New Queue(Of Action(Of Form))
    Private Shared ReadOnly answered As New HashSet(Of Form)
    Private Shared watcher As System.Windows.Forms.Timer

    Shared Sub New()
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", ConfigDir)
        ' Mono's file dialogs open in the last one's folder, kept in the user's Mono settings. A folder
        ' since deleted opens the Desktop view, where the typed path is not opened, so they start afresh.
        GetType(Form).Assembly.GetType("System.Windows.Forms.MWFConfig")?.GetMethod("RemoveClassValue").Invoke(Nothing, {"FileDialog", "LastFolder"})
        Dim t As New Thread(Sub()
                                For Each a In work.GetConsumingEnumerable()
                                    a()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
    End Sub

    ''' <summary>
    ''' Runs the action on the UI thread and waits for it. Its exception, a dialog no test expected
    ''' and an expected dialog that never opened fail the test.
    ''' </summary>
    Public Shared Sub Run(action As Action)
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim
            work.Add(Sub()
                         Try
                             If watcher Is Nothing Then
                                 watcher = New System.Windows.Forms.Timer With {.Interval = 100}
                                 AddHandler watcher.Tick, AddressOf Watch
                                 watcher.Start()
                             End If
                             Unexpected.Clear()
                             answers.Clear()
                             action()
                             If Unexpected.Count > 0 Then Throw New Exception("Unexpected dialogs: " & String.Join(" | ", Unexpected))
                             If answers.Count > 0 Then Throw New Exception(answers.Count & " expected dialog(s) did not open")
                         Catch ex As Exception
                             failure = ex
                         Finally
                             done.Set()
                         End Try
                     End Sub)
            If Not done.Wait(TimeSpan.FromMinutes(1)) Then Throw New TimeoutException("UI thread blocked")
        End Using
        If failure IsNot Nothing Then Throw New Exception(failure.ToString(), failure)
    End Sub

    ''' <summary>The next modal dialog that opens is handed to answer, in the order given.</summary>
    Public Shared Sub Expect(answer As Action(Of Form))
        answers.Enqueue(answer)
    End Sub

    Private Shared Sub Watch(sender As Object, e As EventArgs)
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            If f.Modal AndAlso f.Visible AndAlso answered.Add(f) Then
                ' A dialog shown again is answered again.
                RemoveHandler f.VisibleChanged, AddressOf Forget
                AddHandler f.VisibleChanged, AddressOf Forget
                If answers.Count > 0 Then
                    ' Answered from the dialog's own message loop, so a dialog the answer opens is
                    ' watched too; a failed assertion closes the dialog and fails the test.
                    Dim answer = answers.Dequeue()
                    f.BeginInvoke(Sub()
                                      Try
                                          answer(f)
                                      Catch ex As Exception
                                          Unexpected.Add("answer failed: " & ex.Message)
                                          f.DialogResult = DialogResult.Cancel
                                      End Try
                                  End Sub)
                Else
                    Unexpected.Add(f.Text & ": " & MessageText(f))
                    f.DialogResult = DialogResult.Cancel
                End If
            End If
        Next
    End Sub

    ''' <summary>Answers Mono's file dialog as a user does: types the path and presses Save or Open.</summary>
    Public Shared Sub ChooseFile(f As Form, path As String)
        f.Controls.OfType(Of ComboBox)().Last(Function(c) c.GetType() Is GetType(ComboBox)).Text = path
        f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
    End Sub

    Private Shared Sub Forget(sender As Object, e As EventArgs)
        If Not CType(sender, Form).Visible Then answered.Remove(CType(sender, Form))
    End Sub

    ''' <summary>The text of a message box (Mono keeps it in a private field); other forms have none.</summary>
    Public Shared Function MessageText(f As Form) As String
        Dim text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return If(text Is Nothing, "", CStr(text.GetValue(f)))
    End Function

    ''' <summary>Disposes every form of the program, shown or hidden, and empties the data folder.</summary>
    Public Shared Sub FreshDataFolder()
        Dim forms = Global.MivoLin.My.MyProject.Forms
        For Each p In forms.GetType().GetProperties()
            If GetType(Form).IsAssignableFrom(p.PropertyType) Then p.SetValue(forms, Nothing)
        Next
        If IO.Directory.Exists(DataDir) Then IO.Directory.Delete(DataDir, True)
    End Sub

    ''' <summary>
    ''' A data folder as the first start makes it, registered, whose file holds the demo testers of
    ''' the standard data.
    ''' </summary>
    Public Shared Sub WriteDemoDataFile(ParamArray extra As XElement())
        FreshDataFolder()
        For Each folder In {"Inbox", "Processed", "Failed"}
            IO.Directory.CreateDirectory(IO.Path.Combine(DataDir, folder))
        Next
        Dim standard = XDocument.Parse(Global.MivoLin.My.Resources.Resources.standard)
        Dim data As New XDocument(New XElement("aplxdata", New XElement("installdate", Today.ToString("yyyy-MM-dd")),
                                               New XElement("prodReg", New XElement("regcompleted", "true")),
                                               standard.Root.Elements("pressurebalance"), extra))
        data.Save(DataFile)
    End Sub

    ''' <summary>Raises a control's event as a user's action does, through its protected On... method.</summary>
    Public Shared Sub Raise(target As Control, onMethod As String, Optional args As EventArgs = Nothing)
        target.GetType().GetMethod(onMethod, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing,
                                   {If(args, EventArgs.Empty).GetType()}, Nothing).Invoke(target, {If(args, EventArgs.Empty)})
    End Sub

    ''' <summary>A digital reference in kPa, 0 to 1000, calibrated at 0 and 1000 kPa.</summary>
    Public Shared Function DigitalReference() As XElement
        Dim points = From p In {"rising,0,0.1", "falling,0,0.2", "rising,1000,0.3", "falling,1000,0.4"}
                     Let v = p.Split(","c)
                     Select New XElement("point", New XElement("direction", v(0)), New XElement("nomP", v(1)),
                                         New XElement("corr", v(2)), New XElement("unc", "0.05"), New XElement("drift", "0.01"))
        Return New XElement("digitalref", New XElement("manufacturer", "Test"), New XElement("model", "DR-1"), New XElement("sn", "D-1"),
                            New XElement("certNo", "DIG-1"), New XElement("certDate", "2024-01-10"), New XElement("dueDate", "2099-01-10"),
                            New XElement("reference", "Connection Port"), New XElement("tempCoeff", "0.001"), New XElement("fluid", "Nitrogen"),
                            New XElement("minP", "0"), New XElement("maxP", "1000"), New XElement("unit", "kPa"), New XElement("resolution", "0.01"),
                            New XElement("caltemp", "20"), New XElement("convfactor", "1"), New XElement("calpoints", points))
    End Function

    ''' <summary>Starts the main window as the program does: the default instance, shown.</summary>
    Public Shared Function StartMainForm() As Global.MivoLin.PressureForm
        Dim pf = Global.MivoLin.My.MyProject.Forms.PressureForm
        pf.Show()
        Application.DoEvents()
        Return pf
    End Function
End Class
