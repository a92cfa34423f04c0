''' <summary>
''' JSON Creation Tool. It turns the sampler settings typed as name and value rows into one JSON
''' object for the main window's "Prompt's Sampler JSON" field.
''' </summary>
Public Class CreateJSON

    ''' <summary>
    ''' Handles the Click event of the btnSendJSON control.
    ''' Builds one JSON object from the rows that have a name and puts it into Form1's Sampler JSON field.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="EventArgs"/> instance containing the event data.</param>
    Private Sub btnSendJSON_Click(sender As Object, e As EventArgs) Handles btnSendJSON.Click
        Try
            ' Collect the settings in row order: a number or true/false goes in bare, any other value
            ' as a string
            Dim settings As New Dictionary(Of String, Object)
            For Each row As DataGridViewRow In datagridviewSettings.Rows
                Dim name As String = If(row.Cells(0).Value, "").ToString().Trim()
                If String.IsNullOrEmpty(name) Then Continue For
                Dim value As String = If(row.Cells(1).Value, "").ToString().Trim()
                Dim number As Decimal
                Dim flag As Boolean
                If Decimal.TryParse(value, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, number) Then
                    settings(name) = number
                ElseIf Boolean.TryParse(value, flag) Then
                    settings(name) = flag
                Else
                    settings(name) = value
                End If
            Next

            If settings.Count = 0 Then
                MsgBox("Enter at least one sampler setting with a name.", vbExclamation, "Invalid Sampler Settings")
                Return
            End If

            ' Put the JSON into the Sampler JSON field of the main window
            Form1.textboxTitle.Text = New Web.Script.Serialization.JavaScriptSerializer().Serialize(settings)

        Catch ex As Exception
            MsgBox($"An error occurred while creating the sampler JSON: {ex.Message}", vbCritical, "Error")
        End Try
    End Sub
End Class
