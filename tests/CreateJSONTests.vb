''' <summary>
''' Checks the sampler JSON tool's send button from Form1: named rows become one JSON object in
''' Form1's field, and a table without any named row only raises a message box.
''' </summary>
Public Class CreateJSONTests

    <Fact>
    Sub ButtonPutsTheSettingsAsJSONIntoForm1OrReportsNoNamedRow()
        Dim form = MyCompass_PromptFactory.My.MyProject.Forms.Form1
        form.Show()
        Try
            ClickAndAnswer(form.Button1)
            Dim tool = MyCompass_PromptFactory.My.MyProject.Forms.CreateJSON
            tool.datagridviewSettings.Rows.Add("temperature", "0.7")
            tool.datagridviewSettings.Rows.Add("sampler", "euler ""a""")
            Assert.Empty(ClickAndAnswer(tool.btnSendJSON))
            Assert.Equal("{""temperature"":0.7,""sampler"":""euler \""a\""""}", form.textboxTitle.Text)

            tool.datagridviewSettings.Rows.Clear()
            ' A row with an empty name is skipped, so no setting remains and the button returns
            ' before touching Form1's field.
            tool.datagridviewSettings.Rows.Add("", "1")
            Assert.Equal({"Invalid Sampler Settings"}, ClickAndAnswer(tool.btnSendJSON))
            Assert.Equal("{""temperature"":0.7,""sampler"":""euler \""a\""""}", form.textboxTitle.Text)
            tool.Close()
        Finally
            form.Close()
        End Try
    End Sub
End Class
