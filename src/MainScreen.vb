' Runs the main window of a work-restriction tool: the user picks an employee and up to three
' diseases, and the matching restriction wording is appended to a result text box that can be
' saved as that employee's note. Notes are plain .txt files in a Data folder under the current
' directory; loading the form makes sure the folder exists and lists the files, selecting an
' employee reloads its note, and Save writes the box back. Each disease box's change handler first
' blocks a choice already made in another box, then calls its DetermineWorkRestrictionDisease
' method. That method fills the shared text fields and, for several diseases, opens a modal dialog
' whose answer picks one of two or three wordings before the text is appended. Several menu items
' just show a shared notice.
Imports System.IO

Partial Public Class MainScreen

    ''' <summary>
    ''' Hold the item last read from DiseaseBox1, DiseaseBox2 and DiseaseBox3 by the matching
    ''' DetermineWorkRestrictionDisease method; they are reassigned on each call and only compared
    ''' against disease names, so Nothing (no selection) matches no branch.
    ''' </summary>
    Private Disease1 As String
    Private Disease2 As String
    Private Disease3 As String
    ''' <summary>
    ''' Wording appended to ResultTextBox1, one field per disease, shared by all three
    ''' DetermineWorkRestrictionDisease methods. Nine of these fields are reassigned at the start of
    ''' each of those methods; the other nine (Hepatitis B, Herpes simplex, Measles, Mumps,
    ''' Pertussis, Rubella, Scabies, Varicella, Zoster) are set only by the matching dialog method,
    ''' so they keep their last value between calls.
    ''' </summary>
    Private ConjunctivitisText As String
    Private DiphtheriaText As String
    Private EnteroviralText As String
    Private HepatitisAText As String
    Private HepatitisBText As String
    Private HerpesSimplexText As String
    Private HumanImmVirusText As String
    Private MeaslesText As String
    Private MeningococcalText As String
    Private MumpsText As String
    Private PediculosisText As String
    Private PertussisText As String
    Private RubellaText As String
    Private ScabiesText As String
    Private StreptococcalText As String
    Private TuberculosisText As String
    Private VaricellaText As String
    Private ZosterText As String

    ''' <summary>
    ''' Startup handler: resets both date pickers, makes sure the Data folder exists, and fills the
    ''' employee list from the .txt notes found there; no note is loaded until the user picks a
    ''' name.
    ''' </summary>
    Public Sub MainScreen_Load() Handles Me.Load

        ' Both pickers start at the current local date and time when the form loads.
        DateTimeReturn.Value = Now
        DateTimeExclude.Value = Now
        ' Clearing before the loop means the list shows exactly the note files present now, with
        ' no leftover entries.
        EmployeeListBox1.Items.Clear()
        ' Must run before Directory.GetFiles below, which throws DirectoryNotFoundException when
        ' the Data folder is missing, as on a first run in a new working directory.
        CheckForDataDir()
        ' Get employee file list and add to listbox.
        For Each sFileName As String In Directory.GetFiles("Data", "*.txt")
            ' The folder and extension are dropped, so "Data/employee1.txt" is listed as "employee1".
            ' The save and load handlers add "Data/" and ".txt" back to rebuild the path.
            EmployeeListBox1.Items.Add(Path.GetFileNameWithoutExtension(sFileName))
        Next

    End Sub

    ''' <summary>
    ''' Opens the customize form and hides this one rather than closing it, so the employee
    ''' selection and result text stay in place while the other form is shown.
    ''' </summary>
    Private Sub CustomizeToolStripMenuItem_Click(ByVal sender As System.Object, _
                                                 ByVal e As System.EventArgs) _
                                                 Handles CustomizeToolStripMenuItem.Click
        ' Show is modeless, so Me.Hide runs straight away and this form stays hidden until it is
        ' shown again.
        CustomizeScreen.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Writes the result box to the selected employee's note file. It takes no parameters so the
    ''' Save menu handler can call it directly; with no employee selected it does nothing and shows
    ''' no message.
    ''' </summary>
    Public Sub SaveButton1_Click() Handles SaveButton1.Click

        ' SelectedItem is an Object and & turns it into its string form, so selecting "employee1"
        ' gives "Data/employee1.txt", the same name the selection handler reads from.
        Dim sFilename As String = "Data/" & EmployeeListBox1.SelectedItem & ".txt"
        Dim sText As String = ResultTextBox1.Text
        ' "Data/" & Nothing & ".txt" gives "Data/.txt", so this test passes only when an employee
        ' is selected in the list.
        If (sFilename <> "Data/" + ".txt") Then
            Try
                ' WriteAllText creates the file or replaces its whole content, so the saved note
                ' is exactly what ResultTextBox1 shows, including any text typed by hand.
                File.WriteAllText(sFilename, sText)
            Catch ex As Exception
                ' Any failure, such as a read-only file or a name with characters not allowed in
                ' paths, is reported and the box text is left as it was, so the user can try
                ' again.
                MsgBox("Note for " & EmployeeListBox1.SelectedItem & " could not be saved. " & ex.Message, MsgBoxStyle.Exclamation)
            End Try
        Else
        End If
    End Sub

    ''' <summary>
    ''' Appends the restriction wording for DiseaseBox1's selection to ResultTextBox1; DiseaseBox1's
    ''' change handler calls it after its duplicate check. For diseases with more than one wording,
    ''' the dialog method runs first and fills the text field before it is appended.
    ''' </summary>
    Public Sub DetermineWorkRestrictionDisease1()
        ' SelectedItem is converted to String implicitly; with no selection it is Nothing, which
        ' equals no disease name below, so the method falls through to the final Else.
        Disease1 = DiseaseBox1.SelectedItem
        ' These nine texts are fixed, so they are set again on every call; the dialog-driven texts
        ' are left to their own methods.
        ConjunctivitisText = "Conjunctivitis - Restrict from patient contact and contact with the patient's environment until discharge ceases."
        DiphtheriaText = "Diphtheria - Exclude from duty until antimicrobial therapy completed and 2 cultures are obtained, apart from each other, within 24 hours or greater, and both are negative."
        EnteroviralText = "Enteroviral infections - Restrict from care of infants, neonates, and immunocompromised patients and their environments until symptoms resolve."
        HepatitisAText = "Hepatitis A - Restrict from patient contact, contact with patient’s environment and food handling until 7 days after onset of jaundice."
        HumanImmVirusText = "Human immunodeficiency virus - Do not perform exposure-prone invasive procedures until counsel from an expert review panel has been sought; panel should review and recommend procedures the worker can perform, taking into account specific procedure as well as skill and technique of the worker; standard precautions should always be observed; refer to state regulations."
        MeningococcalText = "Meningococcal infections - Exclude from duty until 24 hours after start of effective therapy."
        PediculosisText = "Pediculosis - Restrict from patient contact until treated and observed to be free of adult and immature lice."
        StreptococcalText = "Streptococcal infection, group(A) - Restrict from patient care, contact with patient’s environment, or food handling until 24 hours after adequate treatment started."
        TuberculosisText = "Tuberculosis - Exclude from duty until proved noninfectious."

        ' Each disease has two branches: when the box is empty the text goes in with only a
        ' trailing line break, otherwise a leading line break is added too, leaving a blank line
        ' between entries. For example, Tuberculosis into an empty box gives its line plus a
        ' break; adding Conjunctivitis next gives the Tuberculosis line, an empty line, then the
        ' Conjunctivitis line.
        If Disease1 = "Conjunctivitis" And ResultTextBox1.Text = "" Then
            ResultTextBox1.AppendText(ConjunctivitisText + (vbNewLine))
        ElseIf Disease1 = "Conjunctivitis" Then
            ResultTextBox1.AppendText(vbNewLine + ConjunctivitisText + (vbNewLine))
        ElseIf Disease1 = "Diphtheria" And ResultTextBox1.Text = "" Then
            ResultTextBox1.AppendText(DiphtheriaText + (vbNewLine))
        ElseIf Disease1 = "Diphtheria" Then
            ResultTextBox1.AppendText(vbNewLine + DiphtheriaText + (vbNewLine))
        ElseIf Disease1 = "Enteroviral infections" And ResultTextBox1.Text = "" Then
            ResultTextBox1.AppendText(EnteroviralText + (vbNewLine))
        ElseIf Disease1 = "Enteroviral infections" Then
            ResultTextBox1.AppendText(vbNewLine + EnteroviralText + (vbNewLine))
        ElseIf Disease1 = "Hepatitis A" And ResultTextBox1.Text = "" Then
            ResultTextBox1.AppendText(HepatitisAText + (vbNewLine))
        ElseIf Disease1 = "Hepatitis A" Then
            ResultTextBox1.AppendText(vbNewLine + HepatitisAText + (vbNewLine))
        ElseIf Disease1 = "Hepatitis B" And ResultTextBox1.Text = "" Then
            ' The dialog must run before the append because HepatitisBText is only set by
            ' HepatitisBDisease; if the dialog leaves its value at neither 1 nor 2, the text from
            ' an earlier choice is appended, or just a line break if none was ever made.
            HepatitisBDisease()
            ResultTextBox1.AppendText(HepatitisBText + (vbNewLine))
        ElseIf Disease1 = "Hepatitis B" Then
            HepatitisBDisease()
            ResultTextBox1.AppendText(vbNewLine + HepatitisBText + (vbNewLine))
        ElseIf Disease1 = "Herpes simplex" And ResultTextBox1.Text = "" Then
            ' Herpes simplex follows the same dialog-then-append order, as do Measles, Mumps,
            ' Pertussis, Rubella, Scabies, Varicella and Zoster below.
            HerpesSimplexDisease()
            ResultTextBox1.AppendText(HerpesSimplexText + (vbNewLine))
        ElseIf Disease1 = "Herpes simplex" Then
            HerpesSimplexDisease()
            ResultTextBox1.AppendText(vbNewLine + HerpesSimplexText + (vbNewLine))
        ElseIf Disease1 = "Human immunodeficiency virus" And ResultTextBox1.Text = "" Then
            ResultTextBox1.AppendText(HumanImmVirusText + (vbNewLine))
        ElseIf Disease1 = "Human immunodeficiency virus" Then
            ResultTextBox1.AppendText(vbNewLine + HumanImmVirusText + (vbNewLine))
        ElseIf Disease1 = "Measles" And ResultTextBox1.Text = "" Then
            MeaslesDisease()  ' Call MeaslesDisease Sub to display new form.
            ResultTextBox1.AppendText(MeaslesText + (vbNewLine))
        ElseIf Disease1 = "Measles" Then
            MeaslesDisease() ' Call MeaslesDisease Sub to display new form.
            ResultTextBox1.AppendText(vbNewLine + MeaslesText + (vbNewLine))
        ElseIf Disease1 = "Meningococcal infections" And ResultTextBox1.Text = "" Then
            ResultTextBox1.AppendText(MeningococcalText + (vbNewLine))
        ElseIf Disease1 = "Meningococcal infections" Then
            ResultTextBox1.AppendText(vbNewLine + MeningococcalText + (vbNewLine))
        ElseIf Disease1 = "Mumps" And ResultTextBox1.Text = "" Then
            MumpsDisease()
            ResultTextBox1.AppendText(MumpsText + (vbNewLine))
        ElseIf Disease1 = "Mumps" Then
            MumpsDisease()
            ResultTextBox1.AppendText(vbNewLine + MumpsText + (vbNewLine))
        ElseIf Disease1 = "Pediculosis" And ResultTextBox1.Text = "" Then
            ResultTextBox1.AppendText(PediculosisText + (vbNewLine))
        ElseIf Disease1 = "Pediculosis" Then
            ResultTextBox1.AppendText(vbNewLine + PediculosisText + (vbNewLine))
        ElseIf Disease1 = "Pertussis" And ResultTextBox1.Text = "" Then
            PertussisDisease()
            ResultTextBox1.AppendText(PertussisText + (vbNewLine))
        ElseIf Disease1 = "Pertussis" Then
            PertussisDisease()
            ResultTextBox1.AppendText(vbNewLine + PertussisText + (vbNewLine))
        ElseIf Disease1 = "Rubella" And ResultTextBox1.Text = "" Then
            RubellaDisease()
            ResultTextBox1.AppendText(RubellaText + (vbNewLine))
        ElseIf Disease1 = "Rubella" Then
            RubellaDisease()
            ResultTextBox1.AppendText(vbNewLine + RubellaText + (vbNewLine))
        ElseIf Disease1 = "Scabies" And ResultTextBox1.Text = "" Then
            ScabiesDisease()
            ResultTextBox1.AppendText(ScabiesText + (vbNewLine))
        ElseIf Disease1 = "Scabies" Then
            ScabiesDisease()
            ResultTextBox1.AppendText(vbNewLine + ScabiesText + (vbNewLine))
        ElseIf Disease1 = "Streptococcal infection, group A" And ResultTextBox1.Text = "" Then
            ' The item must read exactly "Streptococcal infection, group A" to match here; the
            ' appended wording itself is labelled "group(A)".
            ResultTextBox1.AppendText(StreptococcalText + (vbNewLine))
        ElseIf Disease1 = "Streptococcal infection, group A" Then
            ResultTextBox1.AppendText(vbNewLine + StreptococcalText + (vbNewLine))
        ElseIf Disease1 = "Tuberculosis" And ResultTextBox1.Text = "" Then
            ResultTextBox1.AppendText(TuberculosisText + (vbNewLine))
        ElseIf Disease1 = "Tuberculosis" Then
            ResultTextBox1.AppendText(vbNewLine + TuberculosisText + (vbNewLine))
        ElseIf Disease1 = "Varicella" And ResultTextBox1.Text = "" Then
            VaricellaDisease()
            ResultTextBox1.AppendText(VaricellaText + (vbNewLine))
        ElseIf Disease1 = "Varicella" Then
            VaricellaDisease()
            ResultTextBox1.AppendText(vbNewLine + VaricellaText + (vbNewLine))
        ElseIf Disease1 = "Zoster" And ResultTextBox1.Text = "" Then
            ZosterDisease()
            ResultTextBox1.AppendText(ZosterText + (vbNewLine))
        ElseIf Disease1 = "Zoster" Then
            ZosterDisease()
            ResultTextBox1.AppendText(vbNewLine + ZosterText + (vbNewLine))
        Else
            ' No action.
        End If
    End Sub

    ''' <summary>
    ''' Same branches and wording as DetermineWorkRestrictionDisease1, but it reads DiseaseBox2 into
    ''' Disease2. It appends to the same ResultTextBox1, so the order in which the boxes are changed
    ''' decides the order of entries.
    ''' </summary>
    Public Sub DetermineWorkRestrictionDisease2()
        Disease2 = DiseaseBox2.SelectedItem
        ConjunctivitisText = "Conjunctivitis - Restrict from patient contact and contact with the patient's environment until discharge ceases."
        DiphtheriaText = "Diphtheria - Exclude from duty until antimicrobial therapy completed and 2 cultures are obtained, apart from each other, within 24 hours or greater, and both are negative."
        EnteroviralText = "Enteroviral infections - Restrict from care of infants, neonates, and immunocompromised patients and their environments until symptoms resolve."
        HepatitisAText = "Hepatitis A - Restrict from patient contact, contact with patient’s environment and food handling until 7 days after onset of jaundice."
        HumanImmVirusText = "Human immunodeficiency virus - Do not perform exposure-prone invasive procedures until counsel from an expert review panel has been sought; panel should review and recommend procedures the worker can perform, taking into account specific procedure as well as skill and technique of the worker; standard precautions should always be observed; refer to state regulations."
        MeningococcalText = "Meningococcal infections - Exclude from duty until 24 hours after start of effective therapy."
        PediculosisText = "Pediculosis - Restrict from patient contact until treated and observed to be free of adult and immature lice."
        StreptococcalText = "Streptococcal infection, group(A) - Restrict from patient care, contact with patient’s environment, or food handling until 24 hours after adequate treatment started."
        TuberculosisText = "Tuberculosis - Exclude from duty until proved noninfectious."

        ' The empty-box test looks at the shared result box, so this disease gets a leading line
        ' break whenever another box already added text.
        If Disease2 = "Conjunctivitis" And ResultTextBox1.Text = "" Then
            ResultTextBox1.AppendText(ConjunctivitisText + (vbNewLine))
        ElseIf Disease2 = "Conjunctivitis" Then
            ResultTextBox1.AppendText(vbNewLine + ConjunctivitisText + (vbNewLine))
        ElseIf Disease2 = "Diphtheria" And ResultTextBox1.Text = "" Then
            ResultTextBox1.AppendText(DiphtheriaText + (vbNewLine))
        ElseIf Disease2 = "Diphtheria" Then
            ResultTextBox1.AppendText(vbNewLine + DiphtheriaText + (vbNewLine))
        ElseIf Disease2 = "Enteroviral infections" And ResultTextBox1.Text = "" Then
            ResultTextBox1.AppendText(EnteroviralText + (vbNewLine))
        ElseIf Disease2 = "Enteroviral infections" Then
            ResultTextBox1.AppendText(vbNewLine + EnteroviralText + (vbNewLine))
        ElseIf Disease2 = "Hepatitis A" And ResultTextBox1.Text = "" Then
            ResultTextBox1.AppendText(HepatitisAText + (vbNewLine))
        ElseIf Disease2 = "Hepatitis A" Then
            ResultTextBox1.AppendText(vbNewLine + HepatitisAText + (vbNewLine))
        ElseIf Disease2 = "Hepatitis B" And ResultTextBox1.Text = "" Then
            HepatitisBDisease()
            ResultTextBox1.AppendText(HepatitisBText + (vbNewLine))
        ElseIf Disease2 = "Hepatitis B" Then
            HepatitisBDisease()
            ResultTextBox1.AppendText(vbNewLine + HepatitisBText + (vbNewLine))
        ElseIf Disease2 = "Herpes simplex" And ResultTextBox1.Text = "" Then
            HerpesSimplexDisease()
            ResultTextBox1.AppendText(HerpesSimplexText + (vbNewLine))
        ElseIf Disease2 = "Herpes simplex" Then
            HerpesSimplexDisease()
            ResultTextBox1.AppendText(vbNewLine + HerpesSimplexText + (vbNewLine))
        ElseIf Disease2 = "Human immunodeficiency virus" And ResultTextBox1.Text = "" Then
            ResultTextBox1.AppendText(HumanImmVirusText + (vbNewLine))
        ElseIf Disease2 = "Human immunodeficiency virus" Then
            ResultTextBox1.AppendText(vbNewLine + HumanImmVirusText + (vbNewLine))
        ElseIf Disease2 = "Measles" And ResultTextBox1.Text = "" Then
            MeaslesDisease()  ' Call MeaslesDisease Sub to display new form.
            ResultTextBox1.AppendText(MeaslesText + (vbNewLine))
        ElseIf Disease2 = "Measles" Then
            MeaslesDisease() ' Call MeaslesDisease Sub to display new form.
            ResultTextBox1.AppendText(vbNewLine + MeaslesText + (vbNewLine))
        ElseIf Disease2 = "Meningococcal infections" And ResultTextBox1.Text = "" Then
            ResultTextBox1.AppendText(MeningococcalText + (vbNewLine))
        ElseIf Disease2 = "Meningococcal infections" Then
            ResultTextBox1.AppendText(vbNewLine + MeningococcalText + (vbNewLine))
        ElseIf Disease2 = "Mumps" And ResultTextBox1.Text = "" Then
            MumpsDisease()
            ResultTextBox1.AppendText(MumpsText + (vbNewLine))
        ElseIf Disease2 = "Mumps" Then
            MumpsDisease()
            ResultTextBox1.AppendText(vbNewLine + MumpsText + (vbNewLine))
        ElseIf Disease2 = "Pediculosis" And ResultTextBox1.Text = "" Then
            ResultTextBox1.AppendText(PediculosisText + (vbNewLine))
        ElseIf Disease2 = "Pediculosis" Then
            ResultTextBox1.AppendText(vbNewLine + PediculosisText + (vbNewLine))
        ElseIf Disease2 = "Pertussis" And ResultTextBox1.Text = "" Then
            PertussisDisease()
            ResultTextBox1.AppendText(PertussisText + (vbNewLine))
        ElseIf Disease2 = "Pertussis" Then
            PertussisDisease()
            ResultTextBox1.AppendText(vbNewLine + PertussisText + (vbNewLine))
        ElseIf Disease2 = "Rubella" And ResultTextBox1.Text = "" Then
            RubellaDisease()
            ResultTextBox1.AppendText(RubellaText + (vbNewLine))
        ElseIf Disease2 = "Rubella" Then
            RubellaDisease()
            ResultTextBox1.AppendText(vbNewLine + RubellaText + (vbNewLine))
        ElseIf Disease2 = "Scabies" And ResultTextBox1.Text = "" Then
            ScabiesDisease()
            ResultTextBox1.AppendText(ScabiesText + (vbNewLine))
        ElseIf Disease2 = "Scabies" Then
            ScabiesDisease()
            ResultTextBox1.AppendText(vbNewLine + ScabiesText + (vbNewLine))
        ElseIf Disease2 = "Streptococcal infection, group A" And ResultTextBox1.Text = "" Then
            ResultTextBox1.AppendText(StreptococcalText + (vbNewLine))
        ElseIf Disease2 = "Streptococcal infection, group A" Then
            ResultTextBox1.AppendText(vbNewLine + StreptococcalText + (vbNewLine))
        ElseIf Disease2 = "Tuberculosis" And ResultTextBox1.Text = "" Then
            ResultTextBox1.AppendText(TuberculosisText + (vbNewLine))
        ElseIf Disease2 = "Tuberculosis" Then
            ResultTextBox1.AppendText(vbNewLine + TuberculosisText + (vbNewLine))
        ElseIf Disease2 = "Varicella" And ResultTextBox1.Text = "" Then
            VaricellaDisease()
            ResultTextBox1.AppendText(VaricellaText + (vbNewLine))
        ElseIf Disease2 = "Varicella" Then
            VaricellaDisease()
            ResultTextBox1.AppendText(vbNewLine + VaricellaText + (vbNewLine))
        ElseIf Disease2 = "Zoster" And ResultTextBox1.Text = "" Then
            ZosterDisease()
            ResultTextBox1.AppendText(ZosterText + (vbNewLine))
        ElseIf Disease2 = "Zoster" Then
            ZosterDisease()
            ResultTextBox1.AppendText(vbNewLine + ZosterText + (vbNewLine))
        Else
            ' No action.
        End If
    End Sub

    ''' <summary>
    ''' Third copy of the same logic for DiseaseBox3 and Disease3; a change to a disease name or
    ''' wording has to be made in all three methods to keep the boxes consistent.
    ''' </summary>
    Public Sub DetermineWorkRestrictionDisease3()
        Disease3 = DiseaseBox3.SelectedItem
        ConjunctivitisText = "Conjunctivitis - Restrict from patient contact and contact with the patient's environment until discharge ceases."
        DiphtheriaText = "Diphtheria - Exclude from duty until antimicrobial therapy completed and 2 cultures are obtained, apart from each other, within 24 hours or greater, and both are negative."
        EnteroviralText = "Enteroviral infections - Restrict from care of infants, neonates, and immunocompromised patients and their environments until symptoms resolve."
        HepatitisAText = "Hepatitis A - Restrict from patient contact, contact with patient’s environment and food handling until 7 days after onset of jaundice."
        HumanImmVirusText = "Human immunodeficiency virus - Do not perform exposure-prone invasive procedures until counsel from an expert review panel has been sought; panel should review and recommend procedures the worker can perform, taking into account specific procedure as well as skill and technique of the worker; standard precautions should always be observed; refer to state regulations."
        MeningococcalText = "Meningococcal infections - Exclude from duty until 24 hours after start of effective therapy."
        PediculosisText = "Pediculosis - Restrict from patient contact until treated and observed to be free of adult and immature lice."
        StreptococcalText = "Streptococcal infection, group(A) - Restrict from patient care, contact with patient’s environment, or food handling until 24 hours after adequate treatment started."
        TuberculosisText = "Tuberculosis - Exclude from duty until proved noninfectious."

        ' As in the other two methods, a selection matching none of the names, including no
        ' selection, appends nothing.
        If Disease3 = "Conjunctivitis" And ResultTextBox1.Text = "" Then
            ResultTextBox1.AppendText(ConjunctivitisText + (vbNewLine))
        ElseIf Disease3 = "Conjunctivitis" Then
            ResultTextBox1.AppendText(vbNewLine + ConjunctivitisText + (vbNewLine))
        ElseIf Disease3 = "Diphtheria" And ResultTextBox1.Text = "" Then
            ResultTextBox1.AppendText(DiphtheriaText + (vbNewLine))
        ElseIf Disease3 = "Diphtheria" Then
            ResultTextBox1.AppendText(vbNewLine + DiphtheriaText + (vbNewLine))
        ElseIf Disease3 = "Enteroviral infections" And ResultTextBox1.Text = "" Then
            ResultTextBox1.AppendText(EnteroviralText + (vbNewLine))
        ElseIf Disease3 = "Enteroviral infections" Then
            ResultTextBox1.AppendText(vbNewLine + EnteroviralText + (vbNewLine))
        ElseIf Disease3 = "Hepatitis A" And ResultTextBox1.Text = "" Then
            ResultTextBox1.AppendText(HepatitisAText + (vbNewLine))
        ElseIf Disease3 = "Hepatitis A" Then
            ResultTextBox1.AppendText(vbNewLine + HepatitisAText + (vbNewLine))
        ElseIf Disease3 = "Hepatitis B" And ResultTextBox1.Text = "" Then
            HepatitisBDisease()
            ResultTextBox1.AppendText(HepatitisBText + (vbNewLine))
        ElseIf Disease3 = "Hepatitis B" Then
            HepatitisBDisease()
            ResultTextBox1.AppendText(vbNewLine + HepatitisBText + (vbNewLine))
        ElseIf Disease3 = "Herpes simplex" And ResultTextBox1.Text = "" Then
            HerpesSimplexDisease()
            ResultTextBox1.AppendText(HerpesSimplexText + (vbNewLine))
        ElseIf Disease3 = "Herpes simplex" Then
            HerpesSimplexDisease()
            ResultTextBox1.AppendText(vbNewLine + HerpesSimplexText + (vbNewLine))
        ElseIf Disease3 = "Human immunodeficiency virus" And ResultTextBox1.Text = "" Then
            ResultTextBox1.AppendText(HumanImmVirusText + (vbNewLine))
        ElseIf Disease3 = "Human immunodeficiency virus" Then
            ResultTextBox1.AppendText(vbNewLine + HumanImmVirusText + (vbNewLine))
        ElseIf Disease3 = "Measles" And ResultTextBox1.Text = "" Then
            MeaslesDisease()  ' Call MeaslesDisease Sub to display new form.
            ResultTextBox1.AppendText(MeaslesText + (vbNewLine))
        ElseIf Disease3 = "Measles" Then
            MeaslesDisease() ' Call MeaslesDisease Sub to display new form.
            ResultTextBox1.AppendText(vbNewLine + MeaslesText + (vbNewLine))
        ElseIf Disease3 = "Meningococcal infections" And ResultTextBox1.Text = "" Then
            ResultTextBox1.AppendText(MeningococcalText + (vbNewLine))
        ElseIf Disease3 = "Meningococcal infections" Then
            ResultTextBox1.AppendText(vbNewLine + MeningococcalText + (vbNewLine))
        ElseIf Disease3 = "Mumps" And ResultTextBox1.Text = "" Then
            MumpsDisease()
            ResultTextBox1.AppendText(MumpsText + (vbNewLine))
        ElseIf Disease3 = "Mumps" Then
            MumpsDisease()
            ResultTextBox1.AppendText(vbNewLine + MumpsText + (vbNewLine))
        ElseIf Disease3 = "Pediculosis" And ResultTextBox1.Text = "" Then
            ResultTextBox1.AppendText(PediculosisText + (vbNewLine))
        ElseIf Disease3 = "Pediculosis" Then
            ResultTextBox1.AppendText(vbNewLine + PediculosisText + (vbNewLine))
        ElseIf Disease3 = "Pertussis" And ResultTextBox1.Text = "" Then
            PertussisDisease()
            ResultTextBox1.AppendText(PertussisText + (vbNewLine))
        ElseIf Disease3 = "Pertussis" Then
            PertussisDisease()
            ResultTextBox1.AppendText(vbNewLine + PertussisText + (vbNewLine))
        ElseIf Disease3 = "Rubella" And ResultTextBox1.Text = "" Then
            RubellaDisease()
            ResultTextBox1.AppendText(RubellaText + (vbNewLine))
        ElseIf Disease3 = "Rubella" Then
            RubellaDisease()
            ResultTextBox1.AppendText(vbNewLine + RubellaText + (vbNewLine))
        ElseIf Disease3 = "Scabies" And ResultTextBox1.Text = "" Then
            ScabiesDisease()
            ResultTextBox1.AppendText(ScabiesText + (vbNewLine))
        ElseIf Disease3 = "Scabies" Then
            ScabiesDisease()
            ResultTextBox1.AppendText(vbNewLine + ScabiesText + (vbNewLine))
        ElseIf Disease3 = "Streptococcal infection, group A" And ResultTextBox1.Text = "" Then
            ResultTextBox1.AppendText(StreptococcalText + (vbNewLine))
        ElseIf Disease3 = "Streptococcal infection, group A" Then
            ResultTextBox1.AppendText(vbNewLine + StreptococcalText + (vbNewLine))
        ElseIf Disease3 = "Tuberculosis" And ResultTextBox1.Text = "" Then
            ResultTextBox1.AppendText(TuberculosisText + (vbNewLine))
        ElseIf Disease3 = "Tuberculosis" Then
            ResultTextBox1.AppendText(vbNewLine + TuberculosisText + (vbNewLine))
        ElseIf Disease3 = "Varicella" And ResultTextBox1.Text = "" Then
            VaricellaDisease()
            ResultTextBox1.AppendText(VaricellaText + (vbNewLine))
        ElseIf Disease3 = "Varicella" Then
            VaricellaDisease()
            ResultTextBox1.AppendText(vbNewLine + VaricellaText + (vbNewLine))
        ElseIf Disease3 = "Zoster" And ResultTextBox1.Text = "" Then
            ZosterDisease()
            ResultTextBox1.AppendText(ZosterText + (vbNewLine))
        ElseIf Disease3 = "Zoster" Then
            ZosterDisease()
            ResultTextBox1.AppendText(vbNewLine + ZosterText + (vbNewLine))
        Else
            ' No action.
        End If
    End Sub
    ''' <summary>
    ''' Shows the Hepatitis B dialog and picks HepatitisBText from the number the dialog leaves in
    ''' HepatitisBOKButton: 1 gives the no-restriction wording, 2 the referral wording.
    ''' </summary>
    Public Sub HepatitisBDisease()
        ' ShowDialog is modal, so the checks below run only after the dialog closes and
        ' HepatitisBOKButton holds the user's answer.
        HepatitisBDialog.ShowDialog()
        ' Any other value assigns nothing, so HepatitisBText keeps its previous content.
        If HepatitisBDialog.HepatitisBOKButton = 1 Then
            HepatitisBText = "Hepatitis B - No restriction.  Refer to state regulations. standard precautions should always be observed."
        ElseIf HepatitisBDialog.HepatitisBOKButton = 2 Then
            HepatitisBText = "Hepatitis B - Refer to state regulations.  Do not perform exposure-prone invasive procedures until counsel from an expert review panel has been sought; panel should review and recommend procedures the worker can perform, taking into account specific procedure as well as skill and technique of worker; until hepatitis B e-antigen is negative."
        End If
    End Sub
    ''' <summary>
    ''' Same pattern for Herpes simplex: 1 gives the restrict-until-lesions-heal wording, 2 the
    ''' evaluate-for-high-risk-patients wording.
    ''' </summary>
    Public Sub HerpesSimplexDisease()
        HerpesSimplexDialog.ShowDialog()
        If HerpesSimplexDialog.HerpesSimplexOKButton = 1 Then
            HerpesSimplexText = "Herpes simplex - Restrict from patient contact and contact with the patient's environment until lesions heal."
        ElseIf HerpesSimplexDialog.HerpesSimplexOKButton = 2 Then
            HerpesSimplexText = "Herpes simplex - Evaluate for need to restrict from care of high-risk patients."
        End If
    End Sub
    ''' <summary>
    ''' Measles: 1 and 2 choose between the rash-based exclusion and the exposure-window exclusion;
    ''' the callers' note about a new form refers to this modal dialog.
    ''' </summary>
    Public Sub MeaslesDisease()
        MeaslesDialog.ShowDialog()
        If MeaslesDialog.MeaslesOKButton = 1 Then
            MeaslesText = "Measles - Exclude from duty until 7 days after the rash appears."
        ElseIf MeaslesDialog.MeaslesOKButton = 2 Then
            MeaslesText = "Measles - Exclude from duty from 5th day after 1st exposure through 21st day after last exposure and/or 4 days after rash appears."
        End If
    End Sub
    ''' <summary>
    ''' Mumps: 1 gives exclusion until 9 days after onset of parotitis, 2 the exposure-window
    ''' exclusion.
    ''' </summary>
    Public Sub MumpsDisease()
        MumpsDialog.ShowDialog()
        If MumpsDialog.MumpsOKButton = 1 Then
            MumpsText = "Mumps - Exclude from duty until 9 days after onset of parotitis."
        ElseIf MumpsDialog.MumpsOKButton = 2 Then
            MumpsText = "Mumps - Exclude from duty from 12th day after 1st exposure through 26th day after last exposure or until 9 days after onset of parotitis."
        End If
    End Sub
    ''' <summary>
    ''' Pertussis: 1 and 2 choose between the two exclusion wordings; other values leave
    ''' PertussisText unchanged.
    ''' </summary>
    Public Sub PertussisDisease()
        PertussisDialog.ShowDialog()
        If PertussisDialog.PertussisOKButton = 1 Then
            PertussisText = "Pertussis - Exclude from duty from beginning of catarrhal stage through 3rd wk after onset of paroxysms or until 5 days after start of effective antimicrobial therapy."
        ElseIf PertussisDialog.PertussisOKButton = 2 Then
            PertussisText = "Pertussis - Exclude from duty until 5 days after start of effective antimicrobial therapy."
        End If
    End Sub
    ''' <summary>
    ''' Rubella: 1 gives the rash-based wording, 2 the exposure-window wording.
    ''' </summary>
    Public Sub RubellaDisease()
        RubellaDialog.ShowDialog()
        If RubellaDialog.RubellaOKButton = 1 Then
            RubellaText = "Rubella - Exclude from duty until 5 days after rash appears."
        ElseIf RubellaDialog.RubellaOKButton = 2 Then
            RubellaText = "Rubella - Exclude from duty from 7th day after 1st exposure through 21st day after last exposure."
        End If
    End Sub
    ''' <summary>
    ''' Scabies: 1 and 2 choose between the two restriction wordings; other values leave ScabiesText
    ''' unchanged.
    ''' </summary>
    Public Sub ScabiesDisease()
        ScabiesDialog.ShowDialog()
        If ScabiesDialog.ScabiesOKButton = 1 Then
            ScabiesText = "Scabies - Restrict from patient contact until cleared by medical evaluation.  Further, restrict from contact with patients and patient’s environment or food handling until lesions have resolved."
        ElseIf ScabiesDialog.ScabiesOKButton = 2 Then
            ScabiesText = "Scabies - If personnel are epidemiologically linked to transmission of the organism restrict from patient contact until cleared by medical evaluation."
        End If
    End Sub
    ''' <summary>
    ''' Varicella: 1 gives the exclude-until-lesions-crust wording, 2 the exposure-window wording
    ''' with the longer limit when VZIG is given.
    ''' </summary>
    Public Sub VaricellaDisease()
        VaricellaDialog.ShowDialog()
        If VaricellaDialog.VaricellaOKButton = 1 Then
            VaricellaText = "Varicella - Exclude from duty until all lesions dry and crust."
        ElseIf VaricellaDialog.VaricellaOKButton = 2 Then
            VaricellaText = "Varicella - Exclude from duty From 10th day after 1st exposure through 21st day (28th day if VZIG given) after last exposure."
        End If
    End Sub
    'Sub called when need to determine work restrictions for Zoster only.
    Public Sub ZosterDisease()
        ' Zoster is the only dialog here with three answers: 1, 2 and 3 each pick a wording, and
        ' any other value leaves ZosterText as it was.
        ZosterDialog.ShowDialog()
        If ZosterDialog.ZosterOKButton = 1 Then
            ZosterText = "Zoster - Cover lesions; restrict from care of high-risk patients until all lesions dry and crust."
        ElseIf ZosterDialog.ZosterOKButton = 2 Then
            ZosterText = "Zoster - Restrict from patient contact until all lesions dry and crust."
        ElseIf ZosterDialog.ZosterOKButton = 3 Then
            ZosterText = "Zoster - Restrict from patient contact From 10th day after 1st exposure through 21st day (28th day if VZIG given) after last exposure or, if varicella occurs, until all lesions dry and crust."
        End If
    End Sub
    ' Check for data directory
    ' Only call during load of program.
    Public Sub CheckForDataDir()
        ' Relative to the current directory, like every "Data/" path in this form.
        Dim dirExists As Boolean = Directory.Exists("Data")
        If dirExists = True Then
            ' Do nothing
        Else
            ' CreateDirectory also creates any missing parent folders and does nothing if the
            ' folder already exists.
            Directory.CreateDirectory("Data")
        End If
    End Sub
    ''' <summary>
    ''' Blocks choosing a disease already chosen in another box, then appends the wording for
    ''' whatever DiseaseBox1 holds afterwards.
    ''' </summary>
    Private Sub DiseaseBox1_SelectedIndexChanged(ByVal sender As System.Object, _
                                                 ByVal e As System.EventArgs) _
                                                 Handles DiseaseBox1.SelectedIndexChanged
        ' Compares display text, not items. When two boxes have nothing selected both texts are
        ' empty and equal, which also takes this branch but only re-clears an already empty
        ' choice.
        If DiseaseBox1.Text = DiseaseBox2.Text Or _
           DiseaseBox1.Text = DiseaseBox3.Text Then
            ' Clearing the selection changes the index, so this handler runs again on the cleared
            ' box; that pass appends nothing, and the outer pass then calls
            ' DetermineWorkRestrictionDisease1 with no selection, so a duplicate adds no text.
            DiseaseBox1.SelectedItem = Nothing
        Else
        End If

        ' Runs on every selection change, so picking a disease again in this box appends its
        ' wording again rather than replacing the earlier entry.
        DetermineWorkRestrictionDisease1()
    End Sub

    ''' <summary>
    ''' Switches the displayed note to the chosen employee: clears the result and all three disease
    ''' boxes, then loads Data/&lt;name&gt;.txt if it exists.
    ''' </summary>
    Private Sub EmployeeListBox1_SelectedIndexChanged(ByVal sender As System.Object, _
                                                      ByVal e As System.EventArgs) _
                                                      Handles EmployeeListBox1.SelectedIndexChanged
        ' The box and disease choices are cleared before the file is read. Clearing a disease box
        ' that had a selection fires its change handler, and with no selection that handler
        ' appends nothing, so no restriction text is mixed into the note about to be loaded.
        ResultTextBox1.Clear()
        DiseaseBox1.SelectedItem = Nothing
        DiseaseBox2.SelectedItem = Nothing
        DiseaseBox3.SelectedItem = Nothing
        ' Built the same way as in SaveButton1_Click, so the file read here is the file a save
        ' writes.
        Dim oFilename As String = "Data/" & EmployeeListBox1.SelectedItem & ".txt"
        Dim sLine As String = ""
        Try
            ' A missing file leaves the box empty, so an employee without a saved note starts
            ' blank.
            If System.IO.File.Exists(oFilename) = True Then
                Dim objReader As New System.IO.StreamReader(oFilename)
                ' Peek returns -1 at the end of the stream. ReadLine drops each line ending and
                ' the loop adds vbNewLine back, so a file holding "A", a break, then "B" with no
                ' final break loads as "A", break, "B", break; an empty file loads as an empty
                ' box.
                Do While objReader.Peek() <> -1
                    sLine = sLine + objReader.ReadLine() + vbNewLine
                Loop
                ResultTextBox1.Text = sLine
                ' Close releases the file so a later WriteAllText on the same path is not blocked
                ' by this reader.
                objReader.Close()
            End If
        Catch ex As Exception
            ' Read errors are reported without stopping the program; because the text is assigned
            ' only after the full read, the box stays cleared after a failure.
            MsgBox("Note for " & EmployeeListBox1.SelectedItem & " could not be read. " & ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Same duplicate check as DiseaseBox1, comparing DiseaseBox2 against the other two boxes
    ''' before appending its wording.
    ''' </summary>
    Private Sub DiseaseBox2_SelectedIndexChanged(ByVal sender As System.Object, _
                                                 ByVal e As System.EventArgs) _
                                                 Handles DiseaseBox2.SelectedIndexChanged
        If DiseaseBox2.Text = DiseaseBox1.Text Or _
           DiseaseBox2.Text = DiseaseBox3.Text Then
            DiseaseBox2.SelectedItem = Nothing
        Else
        End If

        DetermineWorkRestrictionDisease2()
    End Sub

    ''' <summary>
    ''' Shared modal notice used by the Options, Print, Print Preview, Contents, Cut, Copy, Paste
    ''' and Select All menu handlers.
    ''' </summary>
    Public Sub FeatureNotAvailable()
        MsgBox("Feature currently unavailable.", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, _
                                               ByVal e As System.EventArgs) _
                                               Handles OptionsToolStripMenuItem.Click
        FeatureNotAvailable()
    End Sub

    ''' <summary>
    ''' DiseaseBox3 counterpart of the same check; with all three handlers in place, two boxes with
    ''' the same non-empty text cannot both stay selected.
    ''' </summary>
    Private Sub DiseaseBox3_SelectedIndexChanged(ByVal sender As System.Object, _
                                                 ByVal e As System.EventArgs) _
                                                 Handles DiseaseBox3.SelectedIndexChanged
        If DiseaseBox3.Text = DiseaseBox1.Text Or _
           DiseaseBox3.Text = DiseaseBox2.Text Then
            DiseaseBox3.SelectedItem = Nothing
        Else
        End If
        DetermineWorkRestrictionDisease3()
    End Sub

    ''' <summary>
    ''' End stops the program at once without running form closing events, and any unsaved text in
    ''' ResultTextBox1 is lost without a prompt.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) _
                                            Handles ExitToolStripMenuItem.Click
        End
    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, _
                                             ByVal e As System.EventArgs) _
                                             Handles PrintToolStripMenuItem.Click

        ' The print dialog is still shown and its result checked; only an OK answer leads to the
        ' notice, while Cancel returns silently.
        If (PrintDialogResultText1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            FeatureNotAvailable()
        End If

    End Sub
    Private Sub PrintDocumentResultText1_PrintPage(ByVal sender As System.Object, _
                                                   ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
                                                   Handles PrintDocumentResultText1.PrintPage

    End Sub

    Private Sub PrintPreviewToolStripMenuItem_Click(ByVal sender As System.Object, _
                                                    ByVal e As System.EventArgs) _
                                                    Handles PrintPreviewToolStripMenuItem.Click
        FeatureNotAvailable()
    End Sub

    Private Sub ContentsToolStripMenuItem_Click(ByVal sender As System.Object, _
                                                ByVal e As System.EventArgs) _
                                                Handles ContentsToolStripMenuItem.Click
        FeatureNotAvailable()

    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, _
                                           ByVal e As System.EventArgs) _
                                           Handles CutToolStripMenuItem.Click
        FeatureNotAvailable()
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) _
                                            Handles CopyToolStripMenuItem.Click
        FeatureNotAvailable()
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, _
                                             ByVal e As System.EventArgs) _
                                             Handles PasteToolStripMenuItem.Click
        FeatureNotAvailable()
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, _
                                                 ByVal e As System.EventArgs) _
                                                 Handles SelectAllToolStripMenuItem.Click
        FeatureNotAvailable()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, _
                                             ByVal e As System.EventArgs) _
                                             Handles AboutToolStripMenuItem.Click
        ' AboutBox is shown modally, so this form waits until it closes.
        AboutBox.ShowDialog()
    End Sub

    ''' <summary>
    ''' Reuses the Save button's handler, so both routes share the same file name rule and the same
    ''' silent no-selection case.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) _
                                            Handles SaveToolStripMenuItem.Click
        SaveButton1_Click()
    End Sub

    Public Sub UpdateDateTimes()

    End Sub
End Class
