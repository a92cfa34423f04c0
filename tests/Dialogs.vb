<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Clicks a form's buttons as a user would and answers the modal dialogs that they open.
''' </summary>
Module Dialogs

    ''' <summary>
    ''' Clicks the button and answers each dialog it opens: a file dialog gets the path in its
    ''' "File name" box and Open, a message box OK. Returns the captions of the message boxes, in order.
    ''' </summary>
    Function ClickAndAnswer(button As Button, Optional path As String = Nothing) As List(Of String)
        Dim captions As New List(Of String)
        Dim done = False
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    For Each dialog In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso f.Visible).ToList()
                        Dim controls = AllControls(dialog)
                        Dim fileName = controls.OfType(Of ComboBox)().FirstOrDefault(Function(c) c.Text = "")
                        If fileName IsNot Nothing AndAlso path IsNot Nothing Then
                            ' Mono's dialog refuses Open while the folder it remembers from an earlier run is
                            ' gone, so it first opens the file's own folder.
                            Dim open = controls.OfType(Of Button)().First(Function(b) b.Text = "Open")
                            fileName.Text = IO.Path.GetDirectoryName(path)
                            open.PerformClick()
                            fileName.Text = path
                            open.PerformClick()
                        Else
                            captions.Add(dialog.Text)
                            controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                        End If
                    Next
                End Sub
            timer.Start()
            ' Mono does not re-enter a Tick, so the click must not run inside one.
            button.BeginInvoke(Sub()
                                   button.PerformClick()
                                   done = True
                               End Sub)
            Do Until done
                Application.DoEvents()
                Threading.Thread.Sleep(10)
            Loop
        End Using
        Return captions
    End Function

    Private Function AllControls(parent As Control) As List(Of Control)
        Dim found As New List(Of Control)
        For Each child As Control In parent.Controls
            found.Add(child)
            found.AddRange(AllControls(child))
        Next
        Return found
    End Function
End Module
