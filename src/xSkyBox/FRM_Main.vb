Imports System.ComponentModel
Imports System.IO
Imports ImageMagick
Imports Configuration
Imports ProjectResources

Namespace xSkyBox
Public Class FRM_Main
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Initialize Form.
    ''' </summary>
    Private Sub Form_Initialize(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Width 1 keeps Panel1 docked but hides the preview column until a valid face folder is
        ' picked. At 761 by 325 only the input rows show.
        Panel1.Width = 1
        Me.Height = 325
        Me.Width = 761
        Me.CenterToScreen()
    End Sub

    Private Sub Select_Qbit_Input(sender As Object, e As EventArgs) Handles BTN_Qbit_Output.Click

        'Set Folder Dialog Description
        FBD_Qbit_Output.Description = "Select Qbit Folder Directory"

        'Show the Dialog.
        If FBD_Qbit_Output.ShowDialog() = DialogResult.Cancel Then

            'Do Nothing
        Else

            'Set the varaible.
            Dim Qbit_Directory As String = FBD_Qbit_Output.SelectedPath

            'Check if anything is there to analyze.
            If Qbit_Directory.Length = 0 Then

                ' An empty selected path is refused here, before the folder is read.
                MsgBox("Nothing was selected. Please select a Qbit folder command output directory.", MsgBoxStyle.Exclamation, "Error")
                Exit Sub
            End If

            ' Only the top level of the folder is read. Files in subfolders are neither previewed
            ' nor rejected.
            Dim Files() As String = Directory.GetFiles(Qbit_Directory, "*.*", SearchOption.TopDirectoryOnly)

            'Determine if the six faces can all be there for pre-sanitation.
            If Files.Length < 6 Then

                'Too few files selected.
                MsgBox("You did not select a directory holding JPG files. Please select a valid Qbit command output directory.", MsgBoxStyle.OkOnly, "Spacial Shot")

                'Enable ability to type output directory for Qbit Command Output.
                TXT_Qbit_Directory.Text = ""
                ' Status icons not yet switched to OkImage still show the designer's NoImage.
                ' Making all six rows visible therefore shows which faces were found before the
                ' stop.
                TXT_Qbit_Directory.Enabled = True
                LBL_Front.Visible = True
                PB_Front_Status.Visible = True
                LBL_Left.Visible = True
                PB_Left_Status.Visible = True
                LBL_Back.Visible = True
                PB_Back_Status.Visible = True
                LBL_Down.Visible = True
                PB_Down_Status.Visible = True
                LBL_Right.Visible = True
                PB_Right_Status.Visible = True
                LBL_Up.Visible = True
                PB_Up_Status.Visible = True

                Exit Sub
            Else

                'Loop through files.
                Dim File_Name As String

                ' Every file in the folder must be named as one of the six faces. The first other
                ' file stops the whole selection, even after earlier faces were previewed and
                ' stored. Reaching the end of the loop means every file matched, so with at least
                ' six files each face filled its Options slot.
                For Each FilePath As String In Files
                    'Get File Name w/o Directory Combonent.
                    File_Name = New FileInfo(FilePath).Name.ToLower

                    'Sort through all files and validate under different policies.
                    If File_Name = "Front.jpeg".ToLower Then
                        ' Name and literal are both lowered, so "Front.jpeg" and "front.jpeg" match;
                        ' the other five faces work the same way. Image.FromFile keeps the file
                        ' open for as long as the preview holds the image.
                        PB_Front.Image = Image.FromFile(FilePath)
                        LBL_Front.Visible = True
                        PB_Front_Status.Visible = True
                        PB_Front_Status.Image = Resources.OkImage
                        LBL_Front_Size.Visible = True
                        LBL_Front_Size.Text = PB_Front.Image.Width.ToString & " x " & PB_Front.Image.Height.ToString

                        'Set SkyBox Direction
                        Options.FrontFacePath = FilePath

                    ElseIf File_Name = "Left.jpeg".ToLower Then
                        PB_Left.Image = Image.FromFile(FilePath)
                        LBL_Left.Visible = True
                        PB_Left_Status.Visible = True
                        PB_Left_Status.Image = Resources.OkImage
                        LBL_Left_Size.Visible = True
                        LBL_Left_Size.Text = PB_Left.Image.Width.ToString & " x " & PB_Left.Image.Height.ToString

                        'Set SkyBox Direction
                        Options.LeftFacePath = FilePath

                    ElseIf File_Name = "Back.jpeg".ToLower Then
                        PB_Back.Image = Image.FromFile(FilePath)
                        LBL_Back.Visible = True
                        PB_Back_Status.Visible = True
                        PB_Back_Status.Image = Resources.OkImage
                        LBL_Back_Size.Visible = True
                        LBL_Back_Size.Text = PB_Back.Image.Width.ToString & " x " & PB_Back.Image.Height.ToString

                        'Set SkyBox Direction
                        Options.BackFacePath = FilePath

                    ElseIf File_Name = "Down.jpeg".ToLower Then
                        PB_Down.Image = Image.FromFile(FilePath)
                        LBL_Down.Visible = True
                        PB_Down_Status.Visible = True
                        PB_Down_Status.Image = Resources.OkImage
                        LBL_Down_Size.Visible = True
                        LBL_Down_Size.Text = PB_Down.Image.Width.ToString & " x " & PB_Down.Image.Height.ToString

                        'Set SkyBox Direction
                        Options.DownFacePath = FilePath

                    ElseIf File_Name = "Right.jpeg".ToLower Then
                        PB_Right.Image = Image.FromFile(FilePath)
                        LBL_Right.Visible = True
                        PB_Right_Status.Visible = True
                        PB_Right_Status.Image = Resources.OkImage
                        LBL_Right_Size.Visible = True
                        LBL_Right_Size.Text = PB_Right.Image.Width.ToString & " x " & PB_Right.Image.Height.ToString

                        'Set SkyBox Direction
                        Options.RightFacePath = FilePath

                    ElseIf File_Name = "Up.jpeg".ToLower Then
                        PB_Up.Image = Image.FromFile(FilePath)
                        LBL_Up.Visible = True
                        PB_Up_Status.Visible = True
                        PB_Up_Status.Image = Resources.OkImage
                        LBL_Up_Size.Visible = True
                        LBL_Up_Size.Text = PB_Up.Image.Width.ToString & " x " & PB_Up.Image.Height.ToString

                        'Set SkyBox Direction
                        Options.UpFacePath = FilePath
                    Else

                        'If anything else not defined in above [If-Statement] then give a negative report; one of I/O did not meet policy.
                        MsgBox("You did not select a directory holding JPG files. Please select a valid Qbit command output directory.", MsgBoxStyle.OkOnly, "Spacial Shot")

                        'Enable ability to type output directory for Qbit Command Output.
                        TXT_Qbit_Directory.Text = ""
                        ' This is the same reset as the empty-folder case. Icons already set to
                        ' OkImage stay, so the user sees how far the loop got before the unmatched
                        ' file.
                        TXT_Qbit_Directory.Enabled = True
                        LBL_Front.Visible = True
                        PB_Front_Status.Visible = True
                        LBL_Left.Visible = True
                        PB_Left_Status.Visible = True
                        LBL_Back.Visible = True
                        PB_Back_Status.Visible = True
                        LBL_Down.Visible = True
                        PB_Down_Status.Visible = True
                        LBL_Right.Visible = True
                        PB_Right_Status.Visible = True
                        LBL_Up.Visible = True
                        PB_Up_Status.Visible = True
                        Exit Sub
                    End If

                Next

                'If qbit direcrory is selected, force the TXT_Qbit_.text == FBD_qbit_.selectedpath . . .
                TXT_Qbit_Directory.Text = FBD_Qbit_Output.SelectedPath
                ' The input folder is locked in only after all its files matched. The output step
                ' is enabled only from here.
                TXT_Qbit_Directory.Enabled = False

                'Enable SkyBox Output.
                TXT_SkyBox_Output.Enabled = True
                BTN_SkyBox_Output.Enabled = True

                'Handle Height and Widths.
                Me.Width = 1290
                ' Enlarging the form and restoring Panel1 from 1 to its designer width of 522
                ' reveals the preview column hidden in Form_Initialize. Label4 moves to the bottom
                ' of the taller form.
                Me.Height = 926
                Panel1.Width = 522
                Label4.Location = New Point(11, 853)
                LBL_Tip.Visible = True
                Me.CenterToScreen()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Set the Output directory of where the files will be created at (Output).
    ''' </summary>
    Private Sub Select_SkyBox_Output_Dir(sender As Object, e As EventArgs) Handles BTN_SkyBox_Output.Click

        FBD_SkyBox_Output.Description = "Select SkyBox Directory"

        'Show the Dialog.
        If FBD_SkyBox_Output.ShowDialog() = DialogResult.Cancel Then
            'Do nothing.
        Else

            ' Files this search finds, in the folder and its subfolders, block the choice. The one
            ' exception is names ending in ".qbXSkyBox", compared case-sensitively, so a folder
            ' holding only a spec file from an earlier run passes.
            Dim Not_Empty = From file In Directory.EnumerateFiles(FBD_SkyBox_Output.SelectedPath, "*.*", SearchOption.AllDirectories) Where Not file.EndsWith(".qbXSkyBox")

            'Check to make certain their aren't any other files in the folder that may be used unintelegently.
            If Not_Empty.Count > 0 Then
                ' StreamWriter(path) replaces an existing file, so this check is what keeps
                ' earlier outputs with the same names from being replaced. The exempt .qbXSkyBox
                ' file is replaced on the next run.
                MsgBox("You did not select a 'Empty' directory to create a SkyBox.XML, and SkyBox.qbXSkyBox file within." & vbNewLine & vbNewLine & "Please select a Empty directory.", MsgBoxStyle.Information, "Restricted")
                Exit Sub
            Else
                'Set the desired output directory.
                TXT_SkyBox_Output.Text = FBD_SkyBox_Output.SelectedPath

                'Freeze the output directory.
                TXT_SkyBox_Output.Enabled = False

                'Enable the name of the file to be used.
                TXT_SkyBox_Name.Enabled = True

                'Allow for User to click the [Create] button.
                BTN_Create_SkyBox.Enabled = True
            End If
        End If

    End Sub

    Private Sub Type_Name(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXT_SkyBox_Name.KeyPress

        'Check user input.
        If e.KeyChar = "." Then
            ' A typed '.' resets the whole name to the default instead of removing one character.
            ' The name is used without an extension because ".xhtml" and ".jpeg" are appended to
            ' it later.
            MsgBox("You cannot input a '.' or a file extension." & vbNewLine & vbNewLine & "Enter the name of the file, which will be assigned an Extension during automated conversion later on." & vbNewLine & "Blank Spaces will be interpreted just like a normal file.", MsgBoxStyle.Information, "Notice")

            'Empty the textbox.
            TXT_SkyBox_Name.Text = ""

            'Restore default value in textbox.
            TXT_SkyBox_Name.Text = "SkyBox"

            'Keep the typed '.' out of the restored name.
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' All six output names are fixed from the name box here, before the worker starts. BGW_Analyze
    ''' reads Options and the text boxes rather than taking arguments.
    ''' </summary>
    Private Sub Create_SkyBox(sender As Object, e As EventArgs) Handles BTN_Create_SkyBox.Click

        'Set the Variables.
        Dim SkyBox_Name As String = TXT_SkyBox_Name.Text

        ' OutputExtension must be set first because the six names below concatenate it, e.g.
        ' "SkyBox" gives FrontOutputName "SkyBox_Fr.jpeg" and UpOutputName "SkyBox_Up.jpeg".
        Options.OutputExtension = ".jpeg"
        Options.FrontOutputName = SkyBox_Name + "_Fr" + Options.OutputExtension
        Options.LeftOutputName = SkyBox_Name + "_Lf" + Options.OutputExtension
        Options.BackOutputName = SkyBox_Name + "_Bd" + Options.OutputExtension
        Options.DownOutputName = SkyBox_Name + "_Dn" + Options.OutputExtension
        Options.RightOutputName = SkyBox_Name + "_Rt" + Options.OutputExtension
        Options.UpOutputName = SkyBox_Name + "_Up" + Options.OutputExtension

        'Make sure all Progress-Bar Components are Visible.
        PBAR_Conversion.Visible = True
        ' The bar starts at 30, and six steps of 10 end at 90 before BGW_Completed sets 100. A
        ' start value that is not a multiple of 10 below 100 could push Value past Maximum in
        ' BGW_Progress_Changed.
        LBL_PleaseWait.Visible = True

        'Set the progress bar's maximum parameter.
        PBAR_Conversion.Maximum = 100

        'And the enables a starting condition that allows for user confirmation that the program is working.
        PBAR_Conversion.Value = 30

        ' Runs on the UI thread and writes both the .xhtml file and the spec file before any image
        ' is converted. Those two files exist even if the conversion is later cancelled or fails.
        Create_XML_SkyBox()

        'Make sure the Cancel-Process button is Visible.
        BTN_Cancel.Visible = True

        BGW.WorkerSupportsCancellation = True
        BGW.WorkerReportsProgress = True
        ' RunWorkerAsync throws InvalidOperationException if the worker is still busy.
        BGW.RunWorkerAsync()

    End Sub

    ''' <summary>
    ''' Builds the description text in TXT_X_File and saves it under the typed name with ".xhtml".
    ''' Each piece is appended with no line break, so the saved text is one continuous line.
    ''' </summary>
    Private Sub Create_XML_SkyBox()

        'Display Translated Code.
        TXT_X_File.Text = "Content-type: text/plain; charset=us-ascii"
        TXT_X_File.Text = TXT_X_File.Text & "MIME-Version: 1.0"
        TXT_X_File.Text = TXT_X_File.Text & "Content-Transfer-Encoding: 7bit"
        ' DateTime.Now is formatted with the current culture, so the date text differs between
        ' machines.
        TXT_X_File.Text = TXT_X_File.Text & "Date: " & DateTime.Now & ""
        TXT_X_File.Text = TXT_X_File.Text & "Content-Language: en-US"
        TXT_X_File.Text = TXT_X_File.Text & "Content-Disposition: inline; filename=X3DSkyBox/SkyBox.xhtml"
        TXT_X_File.Text = TXT_X_File.Text & "Extension: SkyBox.xhtml"
        TXT_X_File.Text = TXT_X_File.Text & "Type: X3DSkyBox/SkyBox"
        TXT_X_File.Text = TXT_X_File.Text & "Content-generator: RealBasic v2008r4"
        TXT_X_File.Text = TXT_X_File.Text & "Application: ..."
        ' The six Content-Location entries name the output files in the order Dn, Rt, Bd, Up, Lf,
        ' Fr. Each is followed by the Preface of the same face, so keep each Options field paired
        ' with its Preface.
        TXT_X_File.Text = TXT_X_File.Text & "Content-Location: '" & Options.DownOutputName & "'"
        TXT_X_File.Text = TXT_X_File.Text & "QBit Address: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Modified: '%%DATE%%'"
        TXT_X_File.Text = TXT_X_File.Text & "Preface: Down"
        TXT_X_File.Text = TXT_X_File.Text & "Content-Disposition: inline; filename=X3DSkyBox/SkyBox.xhtml"
        TXT_X_File.Text = TXT_X_File.Text & "Extension: SkyBox.xhtml"
        TXT_X_File.Text = TXT_X_File.Text & "Type: X3DSkyBox/SkyBox"
        TXT_X_File.Text = TXT_X_File.Text & "Content-generator: RealBasic v2008r4"
        TXT_X_File.Text = TXT_X_File.Text & "Application: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Content-Location: '" & Options.RightOutputName & "'"
        TXT_X_File.Text = TXT_X_File.Text & "QBit Address: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Modified: '%%DATE%%'"
        TXT_X_File.Text = TXT_X_File.Text & "Preface: Right"
        TXT_X_File.Text = TXT_X_File.Text & "Content-Disposition: inline; filename=X3DSkyBox/SkyBox.xhtml"
        TXT_X_File.Text = TXT_X_File.Text & "Extension: SkyBox.xhtml"
        TXT_X_File.Text = TXT_X_File.Text & "Type: X3DSkyBox/SkyBox"
        TXT_X_File.Text = TXT_X_File.Text & "Content-generator: RealBasic v2008r4"
        TXT_X_File.Text = TXT_X_File.Text & "Application: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Content-Location: '" & Options.BackOutputName & "'"
        TXT_X_File.Text = TXT_X_File.Text & "QBit Address: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Modified: '%%DATE%%'"
        TXT_X_File.Text = TXT_X_File.Text & "Preface: Back"
        TXT_X_File.Text = TXT_X_File.Text & "Content-Disposition: inline; filename=X3DSkyBox/SkyBox.xhtml"
        TXT_X_File.Text = TXT_X_File.Text & "Summary: '%%FILENAME%%'"
        TXT_X_File.Text = TXT_X_File.Text & "Type: X3DSkyBox/SkyBox"
        TXT_X_File.Text = TXT_X_File.Text & "Content-generator: RealBasic v2008r4"
        TXT_X_File.Text = TXT_X_File.Text & "Application: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Content-Location: '" & Options.UpOutputName & "'"
        TXT_X_File.Text = TXT_X_File.Text & "QBit Address: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Modified: '%%DATE%%'"
        TXT_X_File.Text = TXT_X_File.Text & "Preface: Up"
        TXT_X_File.Text = TXT_X_File.Text & "Content-Disposition: inline; filename=X3DSkyBox/SkyBox.xhtml"
        TXT_X_File.Text = TXT_X_File.Text & "Extension: SkyBox.xhtml"
        TXT_X_File.Text = TXT_X_File.Text & "Type: X3DSkyBox/SkyBox"
        TXT_X_File.Text = TXT_X_File.Text & "Content-generator: RealBasic v2008r4"
        TXT_X_File.Text = TXT_X_File.Text & "Application: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Content-Location: '" & Options.LeftOutputName & "'"
        TXT_X_File.Text = TXT_X_File.Text & "QBit Address: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Modified: '%%DATE%%'"
        TXT_X_File.Text = TXT_X_File.Text & "Preface: Left"
        TXT_X_File.Text = TXT_X_File.Text & "Content-Disposition: inline; filename=X3DSkyBox/SkyBox.xhtml"
        TXT_X_File.Text = TXT_X_File.Text & "Extension: SkyBox.xhtml"
        TXT_X_File.Text = TXT_X_File.Text & "Type: X3DSkyBox/SkyBox"
        TXT_X_File.Text = TXT_X_File.Text & "Content-generator: RealBasic v2008r4"
        TXT_X_File.Text = TXT_X_File.Text & "Application: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Content-Location: '" & Options.FrontOutputName & "'"
        TXT_X_File.Text = TXT_X_File.Text & "QBit Address: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Modified: '%%DATE%%'"
        TXT_X_File.Text = TXT_X_File.Text & "Preface: Front"
        TXT_X_File.Text = TXT_X_File.Text & "Form: Standard.IO.JPG16"
        TXT_X_File.Text = TXT_X_File.Text & "Desire: Image Rendering"
        TXT_X_File.Text = TXT_X_File.Text & "Property: '%%FACE%%'"
        TXT_X_File.Text = TXT_X_File.Text & "Title: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Alt: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Link: <script type=""text/javascript"" src="""""
        TXT_X_File.Text = TXT_X_File.Text & "Link: <script type=""text/javascript"" src="""""
        TXT_X_File.Text = TXT_X_File.Text & "Link: <script type=""text/javascript"" src="""""
        TXT_X_File.Text = TXT_X_File.Text & "Link: <script type=""text/javascript"" src="""""
        TXT_X_File.Text = TXT_X_File.Text & "Link: <script type=""text/javascript"" src="""""
        TXT_X_File.Text = TXT_X_File.Text & "Picture: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Title: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Alt: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Text: ..."
        TXT_X_File.Text = TXT_X_File.Text & "MUD: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Description: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Image: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Title: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Alt: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Text: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Title: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Alt: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Text: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Title: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Body: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Preface: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Picture: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Title: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Alt: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Description: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Image: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Text: ..."
        TXT_X_File.Text = TXT_X_File.Text & "QBit Address: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Modified: '%%DATE%%'"
        TXT_X_File.Text = TXT_X_File.Text & "Facet> ..."
        TXT_X_File.Text = TXT_X_File.Text & "Form: Standard.IO.JPG16"
        TXT_X_File.Text = TXT_X_File.Text & "Desire: Image Rendering"
        TXT_X_File.Text = TXT_X_File.Text & "Property: '%%FACE%%'"
        TXT_X_File.Text = TXT_X_File.Text & "Title: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Alt: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Link: <script type=""text/javascript"" src="""""
        TXT_X_File.Text = TXT_X_File.Text & "Link: <script type=""text/javascript"" src="""""
        TXT_X_File.Text = TXT_X_File.Text & "Link: <script type=""text/javascript"" src="""""
        TXT_X_File.Text = TXT_X_File.Text & "Link: <script type=""text/javascript"" src="""""
        TXT_X_File.Text = TXT_X_File.Text & "Link: <script type=""text/javascript"" src="""""
        TXT_X_File.Text = TXT_X_File.Text & "Picture: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Title: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Alt: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Text: ..."
        TXT_X_File.Text = TXT_X_File.Text & "MUD: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Description: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Image: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Title: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Alt: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Text: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Title: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Alt: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Text: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Title: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Body: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Preface: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Picture: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Title: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Alt: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Description: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Image: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Text: ..."
        TXT_X_File.Text = TXT_X_File.Text & "QBit Address: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Modified: '%%DATE%%'"
        TXT_X_File.Text = TXT_X_File.Text & "Facet> ..."
        TXT_X_File.Text = TXT_X_File.Text & "Form: Standard.IO.JPG16"
        TXT_X_File.Text = TXT_X_File.Text & "Desire: Image Rendering"
        TXT_X_File.Text = TXT_X_File.Text & "Property: '%%FACE%%'"
        TXT_X_File.Text = TXT_X_File.Text & "Title: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Alt: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Link: <script type=""text/javascript"" src="""""
        TXT_X_File.Text = TXT_X_File.Text & "Link: <script type=""text/javascript"" src="""""
        TXT_X_File.Text = TXT_X_File.Text & "Link: <script type=""text/javascript"" src="""""
        TXT_X_File.Text = TXT_X_File.Text & "Link: <script type=""text/javascript"" src="""""
        TXT_X_File.Text = TXT_X_File.Text & "Link: <script type=""text/javascript"" src="""""
        TXT_X_File.Text = TXT_X_File.Text & "Picture: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Title: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Alt: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Text: ..."
        TXT_X_File.Text = TXT_X_File.Text & "MUD: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Description: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Image: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Title: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Alt: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Text: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Title: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Alt: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Text: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Title: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Body: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Preface: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Picture: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Title: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Alt: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Description: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Image: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Text: ..."
        TXT_X_File.Text = TXT_X_File.Text & "QBit Address: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Modified: '%%DATE%%'"
        TXT_X_File.Text = TXT_X_File.Text & "Facet> ..."
        TXT_X_File.Text = TXT_X_File.Text & "Form: Standard.IO.JPG16"
        TXT_X_File.Text = TXT_X_File.Text & "Desire: Image Rendering"
        TXT_X_File.Text = TXT_X_File.Text & "Property: '%%FACE%%'"
        TXT_X_File.Text = TXT_X_File.Text & "Title: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Alt: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Link: <script type=""text/javascript"" src="""""
        TXT_X_File.Text = TXT_X_File.Text & "Link: <script type=""text/javascript"" src="""""
        TXT_X_File.Text = TXT_X_File.Text & "Link: <script type=""text/javascript"" src="""""
        TXT_X_File.Text = TXT_X_File.Text & "Link: <script type=""text/javascript"" src="""""
        TXT_X_File.Text = TXT_X_File.Text & "Link: <script type=""text/javascript"" src="""""
        TXT_X_File.Text = TXT_X_File.Text & "Picture: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Title: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Alt: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Text: ..."
        TXT_X_File.Text = TXT_X_File.Text & "MUD: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Description: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Image: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Title: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Alt: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Text: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Title: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Alt: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Text: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Title: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Body: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Preface: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Picture: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Title: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Alt: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Description: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Image: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Text: ..."
        TXT_X_File.Text = TXT_X_File.Text & "QBit Address: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Modified: '%%DATE%%'"
        TXT_X_File.Text = TXT_X_File.Text & "Facet> ..."
        TXT_X_File.Text = TXT_X_File.Text & "Form: Standard.IO.JPG16"
        TXT_X_File.Text = TXT_X_File.Text & "Desire: Image Rendering"
        TXT_X_File.Text = TXT_X_File.Text & "Property: '%%FACE%%'"
        TXT_X_File.Text = TXT_X_File.Text & "Title: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Alt: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Link: <script type=""text/javascript"" src="""""
        TXT_X_File.Text = TXT_X_File.Text & "Link: <script type=""text/javascript"" src="""""
        TXT_X_File.Text = TXT_X_File.Text & "Link: <script type=""text/javascript"" src="""""
        TXT_X_File.Text = TXT_X_File.Text & "Link: <script type=""text/javascript"" src="""""
        TXT_X_File.Text = TXT_X_File.Text & "Link: <script type=""text/javascript"" src="""""
        TXT_X_File.Text = TXT_X_File.Text & "Picture: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Title: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Alt: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Text: ..."
        TXT_X_File.Text = TXT_X_File.Text & "MUD: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Description: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Image: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Title: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Alt: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Text: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Title: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Alt: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Text: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Title: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Body: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Preface: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Picture: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Title: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Alt: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Description: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Image: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Text: ..."
        TXT_X_File.Text = TXT_X_File.Text & "QBit Address: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Modified: '%%DATE%%'"
        TXT_X_File.Text = TXT_X_File.Text & "Facet> ..."
        TXT_X_File.Text = TXT_X_File.Text & "Form: Standard.IO.JPG16"
        TXT_X_File.Text = TXT_X_File.Text & "Desire: Image Rendering"
        TXT_X_File.Text = TXT_X_File.Text & "Property: '%%FACE%%'"
        TXT_X_File.Text = TXT_X_File.Text & "Title: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Alt: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Link: <script type=""text/javascript"" src="""""
        TXT_X_File.Text = TXT_X_File.Text & "Link: <script type=""text/javascript"" src="""""
        TXT_X_File.Text = TXT_X_File.Text & "Link: <script type=""text/javascript"" src="""""
        TXT_X_File.Text = TXT_X_File.Text & "Link: <script type=""text/javascript"" src="""""
        TXT_X_File.Text = TXT_X_File.Text & "Link: <script type=""text/javascript"" src="""""
        TXT_X_File.Text = TXT_X_File.Text & "Picture: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Title: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Alt: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Text: ..."
        TXT_X_File.Text = TXT_X_File.Text & "MUD: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Description: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Image: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Title: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Alt: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Text: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Title: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Alt: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Text: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Title: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Body: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Preface: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Picture: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Title: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Alt: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Description: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Parameter: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Image: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Text: ..."
        TXT_X_File.Text = TXT_X_File.Text & "QBit Address: ..."
        TXT_X_File.Text = TXT_X_File.Text & "Extension: SkyBox.XML"

        'Write text.
        Dim X_Writer As New System.IO.StreamWriter(TXT_SkyBox_Output.Text & "\" & TXT_SkyBox_Name.Text & ".xhtml")
        ' The path is the output folder, "\", the typed name and ".xhtml", e.g.
        ' "C:\Out\SkyBox.xhtml". An existing file of that name is replaced.
        X_Writer.Write(TXT_X_File.Text)
        X_Writer.Close()

        ' Called last, so the spec file is written only after the .xhtml file.
        Qbit_X3D_SkyBox()

    End Sub

    ''' <summary>
    ''' The spec file name is always SkyBox.qbXSkyBox whatever name was typed, while its first entry
    ''' carries the typed name. This is the one extension the output-folder check ignores.
    ''' </summary>
    Private Sub Qbit_X3D_SkyBox()

        'Display the SkySpec file.
        TXT_SkySpec_File.Text = "QBIT FILE INFO: " & TXT_SkyBox_Name.Text & ".qbXSkyBox"
        ' Entries are appended without line breaks, as in the description file.
        TXT_SkySpec_File.Text = TXT_SkySpec_File.Text & "X3D_TYPE, X3D_DIMENSION"
        TXT_SkySpec_File.Text = TXT_SkySpec_File.Text & "DATA STRUCTURE"
        TXT_SkySpec_File.Text = TXT_SkySpec_File.Text & "X3D_TYPE, X3D_DATA_STRUCTURE"
        TXT_SkySpec_File.Text = TXT_SkySpec_File.Text & "X3D_TYPE, X3D_TILES"
        TXT_SkySpec_File.Text = TXT_SkySpec_File.Text & "FACE CONNECTIONS"
        TXT_SkySpec_File.Text = TXT_SkySpec_File.Text & "X3D_TYPE, X3D_FACE_LAYOUT"
        TXT_SkySpec_File.Text = TXT_SkySpec_File.Text & "X3D_TYPE, X3D_FACES_USED"
        TXT_SkySpec_File.Text = TXT_SkySpec_File.Text & "Front, Left, Back, Down, Right, Up"

        'Write text.
        Dim Spec_Writer As New System.IO.StreamWriter(TXT_SkyBox_Output.Text & "\SkyBox.qbXSkyBox")
        Spec_Writer.Write(TXT_SkySpec_File.Text)
        Spec_Writer.Close()

    End Sub


    ''' <summary>
    ''' CancelAsync only sets CancellationPending. BGW_Analyze looks at it after each face, so the
    ''' face being converted finishes and is written first.
    ''' </summary>
    Private Sub Verify_Cancel_Clicked(sender As Object, e As EventArgs) Handles BTN_Cancel.Click

        ' The button is hidden even when the worker is idle, so a second cancel cannot be sent.
        If BGW.IsBusy Then
            If BGW.WorkerSupportsCancellation Then
                'If the bgw [background worker] is busy and supports cancellation by user . . 
                'Lets cancel. That's what the button is for.
                BGW.CancelAsync()
            End If
        End If

        'Make Sure Button is invisible again.
        BTN_Cancel.Visible = False
    End Sub

    ''' <summary>
    ''' Called on the worker thread from BGW_Analyze after the named face was written; the message
    ''' shows on the UI thread. The name in the message is the last file produced, not one left out.
    ''' </summary>
    Public Sub Cancel_Create(ByVal item As String)

        'When Image cancelation is requested.
        Invoke(Sub() MsgBox("Cancelling . . . " & item & " . . .", MsgBoxStyle.OkOnly, "Cancelled"))
        BGW.Dispose()
    End Sub
    ''' <summary>
    ''' Runs on the worker thread, so controls are reached through Invoke. The six faces are
    ''' converted in the fixed order Fr, Lf, Bd, Dn, Rt, Up. Each face is read from the Options slot
    ''' that Select_Qbit_Input filled for it, so that mapping and this order must change together.
    ''' </summary>
    Private Sub BGW_Analyze(Sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGW.DoWork

        'Set the Names of the files.
        Dim SkyBox_Name As String = Invoke(Function() TXT_SkyBox_Name.Text)

        'Set the Paths of the Output Database.
        Dim Output_Path As String = Invoke(Function() TXT_SkyBox_Output.Text) + Path.DirectorySeparatorChar

        ' These paths have no extension; Options.OutputExtension is appended at each Write, so the
        ' names match the ones set in Create_SkyBox.
        Dim str_Path_Fr As String = Output_Path + SkyBox_Name + "_Fr"
        Dim str_Path_Lf As String = Output_Path + SkyBox_Name + "_Lf"
        Dim str_Path_Bd As String = Output_Path + SkyBox_Name + "_Bd"
        Dim str_Path_Dn As String = Output_Path + SkyBox_Name + "_Dn"
        Dim str_Path_Rt As String = Output_Path + SkyBox_Name + "_Rt"
        Dim str_Path_Up As String = Output_Path + SkyBox_Name + "_Up"

        'Imagemagick needs to know the output format.
        Options.OutputFormat = MagickFormat.Pfm

        'Imagemagick needs to know what process of compression you wish to use.
        Options.Compression = CompressionMethod.DXT1

        BGW.WorkerSupportsCancellation = True
        If BGW.CancellationPending = True Then
            e.Cancel = True
            Invoke(Sub() PBAR_Conversion.Value = 0)
        End If

        ' Options.FrontFacePath holds the full path of the Front image. The other five faces use
        ' their own FacePath field the same way.
        Using Img_Fr = New MagickImage(Options.FrontFacePath)
            Img_Fr.Format = Options.OutputFormat
            ' The output path is the folder, the typed name, the face tag and Options.OutputExtension,
            ' e.g. "C:\Out" and "SkyBox" give "C:\Out\SkyBox_Fr.jpeg". The file is complete before
            ' the cancel check below, so a cancelled run leaves every face written so far on disk.
            Img_Fr.Write(str_Path_Fr + Options.OutputExtension)
            ' BGW_Progress_Changed reads neither argument and adds 10 to the bar per call, so each
            ' face counts the same.
            BGW.ReportProgress(267, 16)

            'Cancelation request.
            If BGW.CancellationPending Then
                e.Cancel = True
                ' Exit Sub inside the Using still disposes Img_Fr before leaving.
                Cancel_Create(SkyBox_Name + "_Fr" + Options.OutputExtension)
                Exit Sub
            End If
        End Using
        Using Img_Lf = New MagickImage(Options.LeftFacePath)
            Img_Lf.Format = Options.OutputFormat
            Img_Lf.Write(str_Path_Lf + Options.OutputExtension)
            BGW.ReportProgress(267, 16)

            'Cancelation request.
            If BGW.CancellationPending Then
                e.Cancel = True
                Cancel_Create(SkyBox_Name + "_Lf" + Options.OutputExtension)
                Exit Sub
            End If
        End Using
        Using Img_Bd = New MagickImage(Options.BackFacePath)
            Img_Bd.Format = Options.OutputFormat
            Img_Bd.Write(str_Path_Bd + Options.OutputExtension)
            BGW.ReportProgress(267, 16)

            'Cancelation request.
            If BGW.CancellationPending Then
                e.Cancel = True
                Cancel_Create(SkyBox_Name + "_Bd" + Options.OutputExtension)
                Exit Sub
            End If
        End Using
        Using Img_Dn = New MagickImage(Options.DownFacePath)
            Img_Dn.Format = Options.OutputFormat
            Img_Dn.Write(str_Path_Dn + Options.OutputExtension)
            BGW.ReportProgress(267, 16)

            'Cancelation request.
            If BGW.CancellationPending Then
                e.Cancel = True
                Cancel_Create(SkyBox_Name + "_Dn" + Options.OutputExtension)
                Exit Sub
            End If
        End Using
        Using Img_Rt = New MagickImage(Options.RightFacePath)
            Img_Rt.Format = Options.OutputFormat
            Img_Rt.Write(str_Path_Rt + Options.OutputExtension)
            BGW.ReportProgress(267, 16)

            'Cancelation request.
            If BGW.CancellationPending Then
                e.Cancel = True
                Cancel_Create(SkyBox_Name + "_Rt" + Options.OutputExtension)
                Exit Sub
            End If
        End Using
        Using Img_Up = New MagickImage(Options.UpFacePath)
            Img_Up.Format = Options.OutputFormat
            Img_Up.Write(str_Path_Up + Options.OutputExtension)
            BGW.ReportProgress(267, 16)

            'Cancelation request.
            If BGW.CancellationPending Then
                e.Cancel = True
                ' This is the last face, so no Exit Sub is needed; e.Cancel still marks the run as
                ' cancelled for BGW_Completed.
                Cancel_Create(SkyBox_Name + "_Up" + Options.OutputExtension)
            End If
        End Using

    End Sub

    ''' <summary>
    ''' Runs on the UI thread. e.ProgressPercentage and e.UserState are not read; each report adds
    ''' 10.
    ''' </summary>
    Private Sub BGW_Progress_Changed(sender As Object, e As ProgressChangedEventArgs) Handles BGW.ProgressChanged

        'If the value of the progress bar is below the maximum, increment it; otherwise hold it at the maximum.
        PBAR_Conversion.Maximum = 100

        ' The guard only stops increments once Value has reached Maximum. From 30 in steps of 10
        ' the values are 40, 50 … 90, all within range.
        If PBAR_Conversion.Value < PBAR_Conversion.Maximum Then
            PBAR_Conversion.Value += 10
        Else
            PBAR_Conversion.Value = PBAR_Conversion.Maximum
        End If

        'Calculate the progress and share it.
        'Cx / C_Max * 100 --> The value in percent is of the task.
        Dim i_value = PBAR_Conversion.Value
        ' With Maximum fixed at 100 the percentage equals Value, e.g. 70 / 100 * 100 = 70 after
        ' four faces.
        Dim i_max = PBAR_Conversion.Maximum

        'Calculate the progress percentage by taking the current value of the progress bar and dividing it by it's maximum; multiplying by 100.
        Dim i_percent As Integer = CInt((i_value / i_max) * 100)

        'Display the progress
        'Label will display as a percent complete conversion
        'Forcing Form Title to take the same string to display on the TASKBAR.
        LBL_PleaseWait.Text = "Creating Skyboxes... Please Wait. " & (i_percent.ToString & "%")
        ' Copying the label into the form title shows the progress on the taskbar too.
        Me.Text = "X3DSkyBox: " & LBL_PleaseWait.Text

    End Sub

    ''' <summary>
    ''' An exception in BGW_Analyze arrives here in e.Error with e.Cancelled False and is reported
    ''' as a failure. All branches end by closing the form, so the inputs are not offered
    ''' again after a run.
    ''' </summary>
    Private Sub BGW_Completed(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGW.RunWorkerCompleted

        'Check to see if the operation attained a completion state.
        Dim Cancel_State As Integer = PBAR_Conversion.Value
        Dim Success_State As Integer = 100
        '
        'CHECK COMPLETION STATE.
        If e.Cancelled = True Then

            'Display the progress
            'Label will display as a percent complete conversion
            'Forcing Form Title to take the same string to display on the TASKBAR.
            LBL_PleaseWait.Text = "Cancelled . . . " & (Cancel_State.ToString & "%")
            ' Cancel_State was read before the bar is reset below, so this shows where the run
            ' stopped, e.g. 50 after Front and Left.
            Me.Text = "X3DSkyBox: " & LBL_PleaseWait.Text

            'Report Messages.
            MsgBox("Forcing Refresh in 3 seconds . . .", MsgBoxStyle.Information, "(SkyBox) Operation Cancelled")

            'When cancellation occurs, reset the process media for a update for the second call to cancellation by the user via the [Cancel] button.
            PBAR_Conversion.Visible = False

            'Reset the progress bar to its default state.
            PBAR_Conversion.Value = 0

            'Make the user believe they closed the operation one way or another and return the form to it's original state.
            Me.Text = "X3DSkyBox"
            LBL_PleaseWait.Visible = False
        ElseIf e.Error IsNot Nothing Then

            'Report the failure instead of a completion; the faces written before it stay.
            MsgBox(e.Error.Message, MsgBoxStyle.Critical, "(SkyBox) Operation Failed")
        Else

            ' Set to 100 directly because six steps of 10 from 30 stop at 90.
            PBAR_Conversion.Value = 100

            'Display the progress
            'Label will display as a percent complete conversion
            'Forcing Form Title to take the same string to display on the TASKBAR.
            LBL_PleaseWait.Text = "Complete. . . " & (Success_State.ToString & "%")
            Me.Text = "X3DSkyBox: " & LBL_PleaseWait.Text

            'THE PROCESS WAS SUCESSFULLY EXECUTED.

            'Report Messages.
            MsgBox("Forcing Refresh in 3 seconds . . .", MsgBoxStyle.Information, "(SkyBox) Operation Complete")

            PBAR_Conversion.Visible = False

            'Reset the progress bar to its default state.
            PBAR_Conversion.Value = 0

            'Make the user believe they closed the operation one way or other and return the form to it's original state.
            Me.Text = "X3DSkyBox"
            LBL_PleaseWait.Visible = False
        End If

        'Exit the form.
        Me.Close()

    End Sub
End Class
End Namespace
