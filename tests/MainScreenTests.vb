''' <summary>
''' Checks the main screen from start-up in a real process through note loading, guidance built from
''' three disease boxes and their follow-up dialogs, saving, the About box and unavailable menu
''' items. Apart from the start-up check, each test runs through Run, which supplies a fresh working
''' folder and fresh forms and answers modal forms from a queue. Any answer must therefore be queued
''' before the step that opens its form.
''' </summary>
Public Class MainScreenTests
    ''' <summary>
    ''' Expected text box contents use NL, while the note files are written with vbLf, so the checks
    ''' pin down how loaded lines are rejoined.
    ''' </summary>
    Private Shared ReadOnly NL As String = vbNewLine

    <Fact>
    Public Sub StartCreatesDataAndShowsTheEmployees()
        ' This folder has no Data/, so the started program has to make one.
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Dim start As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "InfectionControlMonitor.exe") & """") With {.WorkingDirectory = folder, .UseShellExecute = False}
        Using program As Process = Process.Start(start)
            ' Gives the program time to open its window before xwininfo reads the X window tree.
            Threading.Thread.Sleep(5000)
            Dim windows As New ProcessStartInfo("xwininfo", "-root -tree") With {.UseShellExecute = False, .RedirectStandardOutput = True}
            Dim tree As String = Process.Start(windows).StandardOutput.ReadToEnd()
            ' A program that stopped at start would have exited by now.
            Assert.False(program.HasExited)
            program.Kill()
            Assert.Contains("""Infection Control Monitor""", tree)
        End Using
        Assert.True(Directory.Exists(Path.Combine(folder, "Data")))

        Run(Sub()
                Dim main As MainScreen = ShownMainScreen()
                Assert.Equal({"Alice", "Bob"}, Listed(main.EmployeeListBox1))
                ' Both date pickers start on today; only the date part is compared, since the time
                ' varies.
                Assert.Equal(Today, main.DateTimeExclude.Value.Date)
                Assert.Equal(Today, main.DateTimeReturn.Value.Date)
            End Sub, "Alice", "", "Bob", "")
    End Sub

    <Fact>
    Public Sub PickingAnEmployeeShowsTheNoteAndClearsTheDiseases()
        Run(Sub()
                Dim main As MainScreen = ShownMainScreen()
                main.DiseaseBox1.SelectedItem = "Diphtheria"
                main.DiseaseBox2.SelectedItem = "Tuberculosis"
                main.EmployeeListBox1.SelectedItem = "Alice"
                Assert.Equal("Line one" & NL & "Line two" & NL, main.ResultTextBox1.Text)
                Assert.Null(main.DiseaseBox1.SelectedItem)
                Assert.Null(main.DiseaseBox2.SelectedItem)
                main.EmployeeListBox1.SelectedItem = "Bob"
                ' An empty note empties the text box rather than leaving Alice's text.
                Assert.Equal("", main.ResultTextBox1.Text)
            End Sub, "Alice", "Line one" & vbLf & "Line two" & vbLf, "Bob", "")
    End Sub

    <Fact>
    Public Sub FixedGuidanceIsAppendedAndARepeatedDiseaseTurnedAway()
        Run(Sub()
                Dim main As MainScreen = ShownMainScreen()
                main.DiseaseBox1.SelectedItem = "Diphtheria"
                main.DiseaseBox2.SelectedItem = "Tuberculosis"
                ' Each guidance ends with a line break, and an empty line separates the two.
                Dim both As String = "Diphtheria - Exclude from duty until antimicrobial therapy completed and 2 cultures are obtained, apart from each other, within 24 hours or greater, and both are negative." & NL &
                    NL & "Tuberculosis - Exclude from duty until proved noninfectious." & NL
                Assert.Equal(both, main.ResultTextBox1.Text)
                ' Diphtheria is already in box 1, so box 3 is set back to no selection and the
                ' text stays as it was.
                main.DiseaseBox3.SelectedItem = "Diphtheria"
                Assert.Null(main.DiseaseBox3.SelectedItem)
                ' The same holds for box 1 itself: Tuberculosis is taken by box 2, so box 1 ends
                ' empty, yet the text keeps both entries.
                main.DiseaseBox1.SelectedItem = "Tuberculosis"
                Assert.Null(main.DiseaseBox1.SelectedItem)
                Assert.Equal(both, main.ResultTextBox1.Text)
            End Sub)
    End Sub

    ''' <summary>
    ''' Each disease here opens a follow-up dialog whose buttons OK_Button1, 2 and 3 choose between
    ''' versions of its guidance; only Zoster is given a third.
    ''' </summary>
    <Theory>
    <InlineData("Hepatitis B", 1, "Hepatitis B - No restriction.")>
    <InlineData("Hepatitis B", 2, "Hepatitis B - Refer to state regulations.  Do not")>
    <InlineData("Herpes simplex", 1, "Herpes simplex - Restrict from patient contact")>
    <InlineData("Herpes simplex", 2, "Herpes simplex - Evaluate")>
    <InlineData("Measles", 1, "Measles - Exclude from duty until 7 days")>
    <InlineData("Measles", 2, "Measles - Exclude from duty from 5th day")>
    <InlineData("Mumps", 1, "Mumps - Exclude from duty until 9 days")>
    <InlineData("Mumps", 2, "Mumps - Exclude from duty from 12th day")>
    <InlineData("Pertussis", 1, "Pertussis - Exclude from duty from beginning")>
    <InlineData("Pertussis", 2, "Pertussis - Exclude from duty until 5 days")>
    <InlineData("Rubella", 1, "Rubella - Exclude from duty until 5 days")>
    <InlineData("Rubella", 2, "Rubella - Exclude from duty from 7th day")>
    <InlineData("Scabies", 1, "Scabies - Restrict from patient contact until cleared")>
    <InlineData("Scabies", 2, "Scabies - If personnel")>
    <InlineData("Varicella", 1, "Varicella - Exclude from duty until all lesions")>
    <InlineData("Varicella", 2, "Varicella - Exclude from duty From 10th day")>
    <InlineData("Zoster", 1, "Zoster - Cover lesions")>
    <InlineData("Zoster", 2, "Zoster - Restrict from patient contact until all lesions")>
    <InlineData("Zoster", 3, "Zoster - Restrict from patient contact From 10th day")>
    Public Sub AFollowUpDialogChoosesTheGuidance(disease As String, button As Integer, guidance As String)
        Run(Sub()
                Dim main As MainScreen = ShownMainScreen()
                ' This is queued before the selection because the dialog is modal, and the
                ' assignment below does not return until the timer in UI has clicked the button.
                Click("OK_Button" & button)
                ' Each box has its own copy of the rules: the first button is picked in box 1, the
                ' second in box 3 and the third in box 2.
                Dim box As ComboBox = {main.DiseaseBox1, main.DiseaseBox3, main.DiseaseBox2}(button - 1)
                box.SelectedItem = disease
                Assert.StartsWith(guidance, main.ResultTextBox1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveWritesTheNoteOfTheSelectedEmployeeOnly()
        Run(Sub()
                Dim main As MainScreen = ShownMainScreen()
                main.ResultTextBox1.Text = "Nobody's"
                main.SaveButton1.PerformClick()
                Assert.Equal({"Data/Alice.txt"}, DataFiles())
                main.EmployeeListBox1.SelectedItem = "Alice"
                main.ResultTextBox1.Text = "By button"
                main.SaveButton1.PerformClick()
                ' The text is written as it is, with no line break added.
                Assert.Equal("By button", File.ReadAllText("Data/Alice.txt"))
                main.ResultTextBox1.Text = "By menu"
                main.SaveToolStripMenuItem.PerformClick()
                Assert.Equal("By menu", File.ReadAllText("Data/Alice.txt"))
                ' Clearing and picking Alice again reloads the note from the file: By menu comes
                ' back with NL appended, as each loaded line is ended with one.
                main.EmployeeListBox1.SelectedItem = Nothing
                main.EmployeeListBox1.SelectedItem = "Alice"
                Assert.Equal("By menu" & NL, main.ResultTextBox1.Text)
                ' With Data/ gone the write fails, and the screen reports it in a message box
                ' instead of throwing.
                Directory.Delete("Data", True)
                Assert.StartsWith("Note for Alice could not be saved.", MessageOf(AddressOf main.SaveButton1.PerformClick))
            End Sub, "Alice", "")
    End Sub

    <Fact>
    Public Sub AboutShowsTheBuildFilesDetails()
        Run(Sub()
                Dim main As MainScreen = ShownMainScreen()
                Dim shown As String = Nothing
                ' The About box is modal, so its answer is queued before the menu click; it
                ' records the title and labels joined with | and then closes the box.
                Answer(Sub(box)
                           Dim about As AboutBox = CType(box, AboutBox)
                           shown = String.Join("|", about.Text, about.LabelProductName.Text, about.LabelVersion.Text, about.LabelCopyright.Text, about.LabelCompanyName.Text, about.TextBoxDescription.Text)
                           about.OKButton.PerformClick()
                       End Sub)
                main.AboutToolStripMenuItem.PerformClick()
                Assert.Equal("About Infection Control Monitor|Infection Control Monitor|Version 1.0.0.0|Copyright © 2009|Infection Control|" &
                             "Work-restriction guidance for employees with infectious diseases, saved as a note for each employee.", shown)
            End Sub)
    End Sub

    <Fact>
    Public Sub MenuItemsMarkedUnavailableSaySo()
        Run(Sub()
                Dim main As MainScreen = ShownMainScreen()
                ' Print opens a modal form first; this answer is queued ahead of the one MessageOf
                ' adds, so it presses that form's accept button, and the message box that follows
                ' is caught.
                Answer(Sub(print) CType(print.AcceptButton, Button).PerformClick())
                Assert.Equal("Feature currently unavailable.", MessageOf(AddressOf main.PrintToolStripMenuItem.PerformClick))
                ' Each of these must show the message box with no form before it, as MessageOf
                ' answers just one.
                For Each item As ToolStripMenuItem In {main.PrintPreviewToolStripMenuItem, main.CutToolStripMenuItem, main.CopyToolStripMenuItem, main.PasteToolStripMenuItem,
                                                       main.SelectAllToolStripMenuItem, main.OptionsToolStripMenuItem, main.ContentsToolStripMenuItem}
                    Assert.Equal("Feature currently unavailable.", MessageOf(AddressOf item.PerformClick))
                Next
            End Sub)
    End Sub
End Class
