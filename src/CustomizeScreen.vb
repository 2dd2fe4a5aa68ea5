Option Compare Text
Imports System.IO
Public Class CustomizeScreen

    ''' <summary>
    ''' Closing this screen reloads the main screen's list, so added or removed records show there.
    ''' </summary>
    Sub CustomizeScreenClose(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FormClosed
        MainScreen.MainScreen_Load()
        MainScreen.Show()

    End Sub


    Sub CustomizeScreen_Load() Handles MyBase.Load
        EmployeeListBox2.Items.Clear()
        ' The relative path resolves against the current working directory. Every ".txt" file in it
        ' is listed, with the extension dropped from the shown name.
        Dim strFiles() As String = Directory.GetFiles("Data", "*.txt")
        Dim strFile As String
        For Each strFile In strFiles
            EmployeeListBox2.Items.Add(Path.GetFileNameWithoutExtension(strFile))
        Next strFile
    End Sub

    'Function to remove an employee
    Private Sub EmployeeRemoveButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmployeeRemoveButton1.Click
        Dim selectedItem As String = EmployeeListBox2.SelectedItem
        Dim fn As String = "Data/" & selectedItem & ".txt"
        Try
            ' With nothing selected, SelectedItem is Nothing, which equals "" in a Visual Basic
            ' string comparison.
            If selectedItem = "" Then
                MsgBox("Please select an employee.", MsgBoxStyle.Exclamation)
            ElseIf File.Exists(fn) Then
                File.Delete(fn)
                MsgBox("Record for " & selectedItem & " removed.")
            Else
                MsgBox("Please select an employee.", MsgBoxStyle.Exclamation)
            End If
            ' The list is rebuilt from disk after every outcome, so it matches the folder.
            CustomizeScreen_Load()
        Catch ex As Exception
            MsgBox("Record for " & selectedItem & " could not be removed. " & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub


    'Function to add an employee
    Sub EmployeeAddButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EmployeeAddButton1.Click
        Dim employeeName As String
        employeeName = EmployeeAddTextBox1.Text

        '--Setting the filename to a variable
        Dim fname As String
        fname = "Data/" & employeeName & ".txt"

        Try
            'If filename already exists, display a message stating this
            If File.Exists(fname) Then
                MsgBox("Employee record for " & employeeName & " already exists.  Please enter in a new employee name.")

                'Create the file and reload the list
            ElseIf employeeName Like "[A-Z]*" Then
                ' Option Compare Text makes Like ignore case, so "[A-Z]*" also accepts a lower-case
                ' first letter. Names starting with 0 or a symbol get no file.
                File.Create(fname).Close()
                CustomizeScreen_Load()

            ElseIf employeeName Like "[1-9]*" Then
                File.Create(fname).Close()
                CustomizeScreen_Load()
            End If
        Catch ex As Exception
            ' A name the file system refuses, such as one holding "/", gets no file and is not listed.
            MsgBox("Employee record for " & employeeName & " could not be created. " & ex.Message, MsgBoxStyle.Exclamation)
            Exit Sub
        End Try

        ' After a file is created, the reload already lists the name, so it is not added twice.
        If EmployeeListBox2.FindStringExact(employeeName) <> ListBox.NoMatches Then Exit Sub

        If employeeName Like "[A-Z]*" Then
            EmployeeListBox2.Items.Add(employeeName)
        ElseIf employeeName Like "[1-9]*" Then
            EmployeeListBox2.Items.Add(employeeName)
        Else
            MsgBox("Please enter an employee name.")
        End If

    End Sub

End Class
