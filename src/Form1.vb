''' <summary>
''' Main window. It saves the fields as one .MyCompass file holding title, tags and prompt, with a
''' "***" line between each part, and loads such files back.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Handles the Load event of the Form1 control.
    ''' Sets the default value for the textboxFolder to the application's startup folder.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="EventArgs"/> instance containing the event data.</param>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Set default value for the textboxFolder to the application's startup folder
        textboxFolder.Text = Application.StartupPath
    End Sub

    ''' <summary>
    ''' Handles the Click event of the btnSubmit control.
    ''' Validates user inputs, saves them in a .MyCompass file, and writes the file to the specified folder.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="EventArgs"/> instance containing the event data.</param>
    Private Sub btnSubmit_Click(sender As Object, e As EventArgs) Handles btnSubmit.Click
        ' Each check returns right after its message, so only the first invalid field is reported
        ' and nothing is written.
        Try
            ' Get user inputs
            Dim targetFolder As String = textboxFolder.Text.Trim()
            ' Spaces become underscores here, and loading turns underscores back into spaces, so a
            ' name typed with underscores reloads with spaces.
            Dim fileName As String = textboxFileName.Text.Trim().Replace(" ", "_")
            Dim title As String = textboxTitle.Text.Trim()
            Dim tags As String = textboxTags.Text.Trim()
            Dim promptContent As String = richtextboxPrompt.Text.Trim()

            ' Validate inputs
            If String.IsNullOrEmpty(targetFolder) OrElse Not System.IO.Directory.Exists(targetFolder) Then
                MsgBox("The target folder is invalid or does not exist. Please select a valid directory.", vbExclamation, "Invalid Directory")
                Return
            End If

            If String.IsNullOrEmpty(fileName) Then
                MsgBox("File name cannot be empty. Please enter a valid name.", vbExclamation, "Invalid File Name")
                Return
            End If
            ' The extension is added after the empty check, so that check sees only the bare name.
            fileName &= ".MyCompass"

            ' Combine folder and file name to create the full path
            Dim fullPath As String = System.IO.Path.Combine(targetFolder, fileName)

            If String.IsNullOrEmpty(title) Then
                MsgBox("Title cannot be empty. Please enter a valid title.", vbExclamation, "Invalid Title")
                Return
            End If

            ' For example, "art  code ai" is saved as "art, code, ai". Input that already has a
            ' comma is kept as typed.
            If String.IsNullOrEmpty(tags) Then
                MsgBox("Tags cannot be empty. Please enter at least one tag.", vbExclamation, "Invalid Tags")
                Return
            ElseIf Not tags.Contains(",") Then
                ' Turn space-separated tags into a comma-separated list
                tags = String.Join(", ", tags.Split({" "c}, StringSplitOptions.RemoveEmptyEntries))
            End If

            If String.IsNullOrEmpty(promptContent) Then
                MsgBox("Prompt content cannot be empty. Please enter the content.", vbExclamation, "Invalid Content")
                Return
            End If

            ' Prepare the content to be written to the file
            Dim fileContent As String =
            $"{title}{Environment.NewLine}***{Environment.NewLine}{tags}{Environment.NewLine}***{Environment.NewLine}{promptContent}"

            ' Write the content to the file
            System.IO.File.WriteAllText(fullPath, fileContent)

            ' WriteAllText has replaced any existing file of the same name without asking.
            MsgBox($"Prompt file '{fileName}' created successfully in '{targetFolder}'.", vbInformation, "Success")

        Catch ex As Exception
            ' Write errors, such as characters the file system rejects or a denied folder, end up
            ' here.
            MsgBox($"An error occurred while creating the prompt file: {ex.Message}", vbCritical, "Error")
        End Try

    End Sub


    ''' <summary>
    ''' Handles the Click event of the btnExtractFromFile control.
    ''' Opens a file dialog and populates the form fields with data extracted from a .MyCompass file.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="EventArgs"/> instance containing the event data.</param>
    Private Sub btnExtractFromFile_Click(sender As Object, e As EventArgs) Handles btnExtractFromFile.Click
        Try
            ' Open a file dialog to select a .MyCompass file
            Using openFileDialog As New OpenFileDialog()
                openFileDialog.Filter = "MyCompass Files (*.MyCompass)|*.MyCompass"
                openFileDialog.Title = "Select a MyCompass Prompt File"
                If openFileDialog.ShowDialog() = DialogResult.OK Then
                    Dim selectedFilePath As String = openFileDialog.FileName
                    Dim fileContent As String = System.IO.File.ReadAllText(selectedFilePath)

                    ' Split the content into sections
                    Dim sections = fileContent.Split(New String() {vbCrLf & "***" & vbCrLf, vbLf & "***" & vbLf}, 3, StringSplitOptions.None)
                    ' Only the first two "***" lines part the file, so a "***" inside the title, tags
                    ' or prompt stays in its field.
                    If sections.Length <> 3 Then
                        MsgBox("The selected file is not formatted correctly. Please select a valid MyCompass file.", vbExclamation, "Invalid File Format")
                        Return
                    End If

                    ' Extract data from sections
                    Dim title As String = sections(0).Trim()
                    ' Trim drops blank space left around a part, so loaded values match what was saved.
                    Dim tags As String = sections(1).Trim()
                    Dim promptContent As String = sections(2).Trim()

                    ' Populate the form fields with the extracted data
                    textboxFileName.Text = System.IO.Path.GetFileNameWithoutExtension(selectedFilePath).Replace("_", " ")
                    ' The folder box is not changed, so a later save goes to its current folder.
                    textboxTitle.Text = title
                    textboxTags.Text = tags
                    richtextboxPrompt.Text = promptContent

                    MsgBox("Prompt data extracted successfully.", vbInformation, "Success")
                End If
            End Using

        Catch ex As Exception
            MsgBox($"An error occurred while extracting the prompt data: {ex.Message}", vbCritical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Handles the Click event of the Button1 control.
    ''' Shows the CreateJSON form.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="EventArgs"/> instance containing the event data.</param>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        CreateJSON.Show()
    End Sub
End Class
