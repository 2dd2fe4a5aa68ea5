''' <summary>
''' Checks the customize screen, opened from the main screen's menu, against employee records kept
''' as .txt files in Data/ of the working folder. Each test hands Run pairs of name and note to
''' write as files first. It then reads the results back through the list box, the folder and the
''' text of any message box that MessageOf catches.
''' </summary>
Public Class CustomizeScreenTests

    Private Shared Function Customize() As CustomizeScreen
        ' The menu click is what shows the screen, so the form returned is the one this click
        ' opened among the test's fresh forms.
        ShownMainScreen().CustomizeToolStripMenuItem.PerformClick()
        Return App.Forms.CustomizeScreen
    End Function

    <Fact>
    Public Sub AddCreatesANewRecordOnly()
        Run(Sub()
                Dim screen As CustomizeScreen = Customize()
                screen.EmployeeAddTextBox1.Text = "Carol"
                Assert.Null(MessageOf(AddressOf screen.EmployeeAddButton1.PerformClick))
                Assert.True(File.Exists("Data/Carol.txt"))
                Assert.Equal({"Alice", "Carol"}, Listed(screen.EmployeeListBox2))
                screen.EmployeeAddTextBox1.Text = "Alice"
                Assert.Equal("Employee record for Alice already exists.  Please enter in a new employee name.", MessageOf(AddressOf screen.EmployeeAddButton1.PerformClick))
                ' A leading digit alone is not refused: this name is accepted, while 0 Zed and #1
                ' below are turned away like an empty name.
                screen.EmployeeAddTextBox1.Text = "7th floor"
                Assert.Null(MessageOf(AddressOf screen.EmployeeAddButton1.PerformClick))
                For Each name As String In {"", "0 Zed", "#1"}
                    screen.EmployeeAddTextBox1.Text = name
                    Assert.Equal("Please enter an employee name.", MessageOf(AddressOf screen.EmployeeAddButton1.PerformClick))
                Next
                screen.EmployeeAddTextBox1.Text = "Smith/Jones"
                ' The slash points into a Data/Smith folder that does not exist, so no file can be
                ' made there; only the start of the message is fixed.
                Assert.StartsWith("Employee record for Smith/Jones could not be created.", MessageOf(AddressOf screen.EmployeeAddButton1.PerformClick))
                ' The refused names, the repeated Alice and the failed name leave no file and no
                ' list entry.
                Assert.Equal({"Data/7th floor.txt", "Data/Alice.txt", "Data/Carol.txt"}, DataFiles())
                Assert.Equal({"7th floor", "Alice", "Carol"}, Listed(screen.EmployeeListBox2))
            End Sub, "Alice", "")
    End Sub

    <Fact>
    Public Sub RemoveDeletesTheSelectedRecord()
        Run(Sub()
                Dim screen As CustomizeScreen = Customize()
                ' No employee is selected when the screen opens.
                Assert.Equal("Please select an employee.", MessageOf(AddressOf screen.EmployeeRemoveButton1.PerformClick))
                screen.EmployeeListBox2.SelectedItem = "Bob"
                Assert.Equal("Record for Bob removed.", MessageOf(AddressOf screen.EmployeeRemoveButton1.PerformClick))
                Assert.False(File.Exists("Data/Bob.txt"))
                Assert.Equal({"Alice"}, Listed(screen.EmployeeListBox2))
            End Sub, "Alice", "", "Bob", "")
    End Sub

    <Fact>
    Public Sub ClosingCustomizeShowsTheMainScreenReloaded()
        Run(Sub()
                Dim screen As CustomizeScreen = Customize()
                Assert.False(App.Forms.MainScreen.Visible)
                Assert.True(screen.Visible)
                ' The file is written while the screen is open, so Dave shows below only if
                ' closing reloads the list from the folder.
                File.WriteAllText("Data/Dave.txt", "")
                screen.Close()
                Assert.True(App.Forms.MainScreen.Visible)
                Assert.Equal({"Alice", "Dave"}, Listed(App.Forms.MainScreen.EmployeeListBox1))
            End Sub, "Alice", "")
    End Sub
End Class
