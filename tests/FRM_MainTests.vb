Imports System.Reflection
Imports System.Text.RegularExpressions
Imports ImageMagick
Imports xSkyBox

''' <summary>
''' Each test runs the real form in a message loop through Ui.Drive, which answers every dialog with
''' OK and records each message box caption in order, so a test checks both the form's state and
''' which boxes appeared.
''' </summary>
Public Class FRM_MainTests

    <Fact>
    Public Sub Start_makes_FRM_Main_the_main_form_at_761_by_325()
        Dim mainForm As Form = Nothing, shown As Form = Nothing, size As Size
        ' Passing the application's own Main as the message loop runs its start-up path rather
        ' than Application.Run, so the test can check which form that path makes the main form.
        Ui.Drive(Sub() My.MyApplication.Main(New String() {}),
                 Sub(f)
                     shown = f
                     mainForm = My.MyProject.Application.ApplicationContext.MainForm
                     size = f.Size
                     f.Close()
                 End Sub)
        Assert.Same(shown, mainForm)
        Assert.Equal(New Size(761, 325), size)
    End Sub

    <Fact>
    Public Sub Choosing_the_face_folder_previews_each_face_and_enables_the_output_row()
        Dim folder = Ui.FaceFolder()
        Ui.Drive(Sub(f)
                     Ui.ChooseFaces(f, folder)
                     Dim previews = {f.PB_Front, f.PB_Left, f.PB_Back, f.PB_Down, f.PB_Right, f.PB_Up}
                     Dim sizes = {f.LBL_Front_Size, f.LBL_Left_Size, f.LBL_Back_Size, f.LBL_Down_Size, f.LBL_Right_Size, f.LBL_Up_Size}
                     Dim statuses = {f.PB_Front_Status, f.PB_Left_Status, f.PB_Back_Status, f.PB_Down_Status, f.PB_Right_Status, f.PB_Up_Status}
                     Dim slots = {Global.Configuration.Options.FrontFacePath, Global.Configuration.Options.LeftFacePath,
                                  Global.Configuration.Options.BackFacePath, Global.Configuration.Options.DownFacePath,
                                  Global.Configuration.Options.RightFacePath, Global.Configuration.Options.UpFacePath}
                     ' Only the first pixel of the status image is compared with the first pixel
                     ' of OkImage, as a quick check that each status shows the OK picture.
                     Dim ok = ProjectResources.Resources.OkImage.GetPixel(0, 0)
                     For i = 0 To 5
                         ' The faces differ in size, so a preview or label wired to the wrong face
                         ' fails; for example, face 2 (back) must show 48 x 34.
                         Dim expected = Ui.FaceSize(i)
                         Assert.Equal(expected, previews(i).Image.Size)
                         Assert.Equal(expected.Width & " x " & expected.Height, sizes(i).Text)
                         Assert.Equal(ok, DirectCast(statuses(i).Image, Bitmap).GetPixel(0, 0))
                         Assert.Equal(Path.Combine(folder, Ui.Faces(i) & ".jpeg"), slots(i))
                     Next
                     Assert.Equal(folder, f.TXT_Qbit_Directory.Text)
                     Assert.False(f.TXT_Qbit_Directory.Enabled)
                     Assert.True(f.TXT_SkyBox_Output.Enabled AndAlso f.BTN_SkyBox_Output.Enabled)
                     ' Choosing a valid face folder grows the form from its start size of 761 x
                     ' 325.
                     Assert.Equal(New Size(1290, 926), f.Size)
                     f.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub A_face_folder_that_is_empty_lacks_a_face_or_holds_another_file_is_refused()
        ' Skip(1) deletes five faces from frontOnly and leaves only front.jpeg; withNotes keeps
        ' all six faces and gains an extra notes.txt.
        Dim frontOnly = Ui.FaceFolder(), withNotes = Ui.FaceFolder()
        For Each face In Ui.Faces.Skip(1)
            File.Delete(Path.Combine(frontOnly, face & ".jpeg"))
        Next
        File.WriteAllText(Path.Combine(withNotes, "notes.txt"), "")
        Dim driver = Ui.Drive(Sub(f)
                                  ' An empty folder, a folder missing faces, and a folder with an
                                  ' extra file are each refused with a "Spacial Shot" box, which
                                  ' is why three identical captions are expected.
                                  For Each folder In {Ui.NewFolder(), frontOnly, withNotes}
                                      Ui.ChooseFaces(f, folder)
                                      Assert.False(f.TXT_SkyBox_Output.Enabled OrElse f.BTN_SkyBox_Output.Enabled)
                                  Next
                                  f.Close()
                              End Sub)
        Assert.Equal({"Spacial Shot", "Spacial Shot", "Spacial Shot"}, driver.Captions)
    End Sub

    <Fact>
    Public Sub The_output_folder_is_taken_only_when_empty_but_for_a_spec_file()
        ' An output folder holding only SkyBox.qbXSkyBox counts as empty, while one holding
        ' MySky.xhtml is refused with the single "Restricted" box.
        Dim empty = Ui.NewFolder(), specOnly = Ui.NewFolder("SkyBox.qbXSkyBox")
        Dim driver = Ui.Drive(Sub(f)
                                  Ui.ChooseFaces(f, Ui.FaceFolder())
                                  Ui.ChooseOutput(f, Ui.NewFolder("MySky.xhtml"))
                                  Assert.False(f.TXT_SkyBox_Name.Enabled OrElse f.BTN_Create_SkyBox.Enabled)
                                  Ui.ChooseOutput(f, empty)
                                  Assert.Equal(empty, f.TXT_SkyBox_Output.Text)
                                  Assert.True(f.TXT_SkyBox_Name.Enabled AndAlso f.BTN_Create_SkyBox.Enabled)
                                  Ui.ChooseOutput(f, specOnly)
                                  Assert.Equal(specOnly, f.TXT_SkyBox_Output.Text)
                                  f.Close()
                              End Sub)
        Assert.Equal({"Restricted"}, driver.Captions)
    End Sub

    <Fact>
    Public Sub Typing_a_dot_in_the_name_resets_it_to_SkyBox()
        Dim name As String = Nothing
        Dim driver = Ui.Drive(Sub(f)
                                  f.TXT_SkyBox_Name.Text = "MySky"
                                  ' &H102 is the Windows WM_CHAR message, carrying the character
                                  ' code of "." as its wParam.
                                  Dim typed = Message.Create(f.TXT_SkyBox_Name.Handle, &H102, New IntPtr(AscW("."c)), IntPtr.Zero)
                                  ' WndProc is protected on TextBox, so reflection is used to
                                  ' deliver the keystroke straight to the box.
                                  GetType(TextBox).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).
                                      Invoke(f.TXT_SkyBox_Name, {typed})
                                  name = f.TXT_SkyBox_Name.Text
                                  f.Close()
                              End Sub)
        Assert.Equal({"Notice"}, driver.Captions)
        Assert.Equal("SkyBox", name)
    End Sub

    ''' <summary>
    ''' afterCreate runs straight after the Create click, inside the same step, so it can cancel or
    ''' remove a face while the work is under way.
    ''' </summary>
    Private Shared Function Create(output As String, Optional afterCreate As Action(Of FRM_Main) = Nothing) As Ui
        Return Ui.Drive(Sub(f)
                            Ui.ChooseFaces(f, Ui.FaceFolder())
                            Ui.ChooseOutput(f, output)
                            f.TXT_SkyBox_Name.Text = "MySky"
                            f.BTN_Create_SkyBox.PerformClick()
                            afterCreate?.Invoke(f)
                        End Sub)
    End Function

    <Fact>
    Public Sub Create_writes_the_description_the_spec_and_the_six_converted_faces_in_the_output_folder()
        Dim output = Ui.NewFolder()
        Dim driver = Create(output)
        Assert.Equal({"(SkyBox) Operation Complete"}, driver.Captions)
        ' The Content-Location values are read in the order they appear in the description, which
        ' differs from the face order used when choosing the faces.
        Dim locations = Regex.Matches(File.ReadAllText(Path.Combine(output, "MySky.xhtml")), "Content-Location: '([^']*)'").
            Cast(Of Match)().Select(Function(m) m.Groups(1).Value)
        Assert.Equal({"MySky_Dn.jpeg", "MySky_Rt.jpeg", "MySky_Bd.jpeg", "MySky_Up.jpeg", "MySky_Lf.jpeg", "MySky_Fr.jpeg"}, locations)
        Assert.StartsWith("QBIT FILE INFO: MySky.qbXSkyBox", File.ReadAllText(Path.Combine(output, "SkyBox.qbXSkyBox")))
        ' The tags follow the order of Ui.Faces, so front maps to Fr, back to Bd and down to Dn.
        Dim tags = {"Fr", "Lf", "Bd", "Dn", "Rt", "Up"}
        For i = 0 To 5
            Using converted As New MagickImage(Path.Combine(output, "MySky_" & tags(i) & ".jpeg"))
                Assert.Equal(Ui.FaceSize(i), New Size(CInt(converted.Width), CInt(converted.Height)))
            End Using
        Next
        ' Eight files are expected: the description, the spec file and the six converted faces.
        Assert.Equal(8, Directory.GetFiles(output).Length)
        ' Nothing named after the sky box may be written into the parent temporary folder.
        Assert.Empty(Directory.GetFiles(Path.GetDirectoryName(output), "*MySky*"))
        ' Deleting up.jpeg after the click makes the run fail and show "(SkyBox) Operation
        ' Failed".
        Dim missingUp = Create(Ui.NewFolder(), Sub(f) File.Delete(Path.Combine(f.TXT_Qbit_Directory.Text, "up.jpeg")))
        Assert.Equal({"(SkyBox) Operation Failed"}, missingUp.Captions)
    End Sub

    <Fact>
    Public Sub Cancel_right_after_Create_stops_after_the_face_in_progress()
        Dim output = Ui.NewFolder()
        Dim driver = Create(output, Sub(f) f.BTN_Cancel.PerformClick())
        Assert.Equal({"Cancelled", "(SkyBox) Operation Cancelled"}, driver.Captions)
        ' Front is 1200 x 900 and converts first, so Cancel lands while it is in progress; only
        ' MySky_Fr.jpeg should remain.
        Assert.Equal({"MySky_Fr.jpeg"}, Directory.GetFiles(output, "*.jpeg").Select(AddressOf Path.GetFileName))
    End Sub
End Class
