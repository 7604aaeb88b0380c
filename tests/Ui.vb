Imports System.Runtime.ExceptionServices
Imports xSkyBox

''' <summary>
''' Runs FRM_Main in a real message loop. A timer answers each modal dialog that the UI thread
''' shows with its OK button (folder dialogs take the SelectedPath set before the click) and
''' records each message box's caption; the test's steps run once the form has shown.
''' </summary>
Friend Class Ui
    Public ReadOnly Captions As New List(Of String)
    Private ReadOnly Steps As Action(Of FRM_Main)
    Private ReadOnly Answered As New HashSet(Of Form)
    Private ReadOnly Clock As Stopwatch = Stopwatch.StartNew()
    Private Started As Boolean
    Private Failure As Exception

    Private Sub New(steps As Action(Of FRM_Main))
        Me.Steps = steps
    End Sub

    Public Shared Function Drive(messageLoop As Action, steps As Action(Of FRM_Main)) As Ui
        ' libgdiplus is not thread-safe: earlier tests' forms and images are finalized now, not
        ' on the finalizer thread while this form draws.
        GC.Collect()
        GC.WaitForPendingFinalizers()
        Dim driver As New Ui(steps)
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, AddressOf driver.Tick
            timer.Start()
            messageLoop()
        End Using
        If driver.Failure IsNot Nothing Then ExceptionDispatchInfo.Capture(driver.Failure).Throw()
        Return driver
    End Function

    Public Shared Function Drive(steps As Action(Of FRM_Main)) As Ui
        Return Drive(Sub() Application.Run(New FRM_Main), steps)
    End Function

    Private Sub Tick(sender As Object, e As EventArgs)
        Dim forms = OpenForms()
        Dim main = forms.OfType(Of FRM_Main)().FirstOrDefault()
        For Each dialog In forms.Where(Function(f) f IsNot main AndAlso f.Visible AndAlso Not f.InvokeRequired AndAlso Answered.Add(f))
            If dialog.GetType().Name.Contains("MessageBox") Then Captions.Add(dialog.Text)
            Dim ok = FindOk(dialog)
            ' Mono shows a folder dialog in the same form each time, so it can be answered again.
            dialog.BeginInvoke(New Action(Sub()
                                              ok.PerformClick()
                                              Answered.Remove(dialog)
                                          End Sub))
        Next
        If Clock.Elapsed.TotalSeconds > 60 AndAlso Failure Is Nothing Then
            Failure = New TimeoutException("The form did not close; messages: " & String.Join(", ", Captions))
            For Each f In forms
                f.BeginInvoke(New Action(AddressOf f.Close))
            Next
        End If
        If main Is Nothing OrElse Not main.Visible OrElse Started Then Return
        Started = True
        ' Posted rather than run here: the timer does not tick again until this handler returns.
        main.BeginInvoke(New Action(Sub()
                                        Try
                                            Steps(main)
                                        Catch ex As Exception
                                            Failure = ex
                                            main.Close()
                                        End Try
                                    End Sub))
    End Sub

    Private Shared Function OpenForms() As Form()
        SyncLock Application.OpenForms
            Return Application.OpenForms.Cast(Of Form)().ToArray()
        End SyncLock
    End Function

    Private Shared Function FindOk(parent As Control) As Button
        For Each child As Control In parent.Controls
            If TypeOf child Is Button AndAlso child.Text = "OK" Then Return DirectCast(child, Button)
            Dim inner = FindOk(child)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    ''' <summary>A new folder under the temporary folder, with the named files written in it.</summary>
    Public Shared Function NewFolder(ParamArray names As String()) As String
        Dim folder = Path.Combine(Path.GetTempPath(), "xskybox-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        For Each name In names
            File.WriteAllText(Path.Combine(folder, name), "")
        Next
        Return folder
    End Function

    Public Shared ReadOnly Faces As String() = {"front", "left", "back", "down", "right", "up"}

    ''' <summary>Each face has its own size; Front is large enough that Cancel comes while it converts.</summary>
    Public Shared Function FaceSize(i As Integer) As Size
        Return If(i = 0, New Size(1200, 900), New Size(40 + 4 * i, 30 + 2 * i))
    End Function

    ''' <summary>A folder holding the six faces as JPEGs.</summary>
    Public Shared Function FaceFolder() As String
        Dim folder = NewFolder()
        For i = 0 To 5
            Using face As New Bitmap(FaceSize(i).Width, FaceSize(i).Height)
                face.Save(Path.Combine(folder, Faces(i) & ".jpeg"), Imaging.ImageFormat.Jpeg)
            End Using
        Next
        Return folder
    End Function

    Public Shared Sub ChooseFaces(form As FRM_Main, folder As String)
        form.FBD_Qbit_Output.SelectedPath = folder
        form.BTN_Qbit_Output.PerformClick()
    End Sub

    Public Shared Sub ChooseOutput(form As FRM_Main, folder As String)
        form.FBD_SkyBox_Output.SelectedPath = folder
        form.BTN_SkyBox_Output.PerformClick()
    End Sub
End Class
