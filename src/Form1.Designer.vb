<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        textboxTags = New TextBox()
        richtextboxPrompt = New RichTextBox()
        Label1 = New Label()
        Label2 = New Label()
        textboxFileName = New TextBox()
        Label3 = New Label()
        Label4 = New Label()
        textboxTitle = New TextBox()
        btnSubmit = New Button()
        btnExtractFromFile = New Button()
        Label5 = New Label()
        textboxFolder = New TextBox()
        Panel1 = New Panel()
        Button1 = New Button()
        Label6 = New Label()
        Panel1.SuspendLayout()
        SuspendLayout()
        ' 
        ' textboxTags
        ' 
        textboxTags.Location = New Point(201, 91)
        textboxTags.Name = "textboxTags"
        textboxTags.Size = New Size(445, 25)
        textboxTags.TabIndex = 0
        ' 
        ' richtextboxPrompt
        ' 
        richtextboxPrompt.Location = New Point(72, 120)
        richtextboxPrompt.Name = "richtextboxPrompt"
        richtextboxPrompt.Size = New Size(574, 318)
        richtextboxPrompt.TabIndex = 1
        richtextboxPrompt.Text = ""
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Location = New Point(5, 95)
        Label1.Name = "Label1"
        Label1.Size = New Size(103, 18)
        Label1.TabIndex = 2
        Label1.Text = "Category Tags:"
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.Location = New Point(5, 120)
        Label2.Name = "Label2"
        Label2.Size = New Size(61, 18)
        Label2.TabIndex = 3
        Label2.Text = "Prompt:"
        ' 
        ' textboxFileName
        ' 
        textboxFileName.Location = New Point(201, 33)
        textboxFileName.Name = "textboxFileName"
        textboxFileName.Size = New Size(445, 25)
        textboxFileName.TabIndex = 4
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.Location = New Point(5, 37)
        Label3.Name = "Label3"
        Label3.Size = New Size(190, 18)
        Label3.TabIndex = 5
        Label3.Text = "Prompt Display / File Name:"
        ' 
        ' Label4
        ' 
        Label4.AutoSize = True
        Label4.Location = New Point(5, 66)
        Label4.Name = "Label4"
        Label4.Size = New Size(166, 18)
        Label4.TabIndex = 7
        Label4.Text = "Prompt's Sampler JSON:"
        ' 
        ' textboxTitle
        ' 
        textboxTitle.Location = New Point(201, 62)
        textboxTitle.Name = "textboxTitle"
        textboxTitle.Size = New Size(445, 25)
        textboxTitle.TabIndex = 6
        ' 
        ' btnSubmit
        ' 
        btnSubmit.Location = New Point(652, 381)
        btnSubmit.Name = "btnSubmit"
        btnSubmit.Size = New Size(181, 57)
        btnSubmit.TabIndex = 8
        btnSubmit.Text = "Send Text Fields To .MyCompass File"
        btnSubmit.UseVisualStyleBackColor = True
        ' 
        ' btnExtractFromFile
        ' 
        btnExtractFromFile.Location = New Point(652, 325)
        btnExtractFromFile.Name = "btnExtractFromFile"
        btnExtractFromFile.Size = New Size(181, 50)
        btnExtractFromFile.TabIndex = 9
        btnExtractFromFile.Text = "Extract Prompt From .MyCompass File"
        btnExtractFromFile.UseVisualStyleBackColor = True
        ' 
        ' Label5
        ' 
        Label5.AutoSize = True
        Label5.Location = New Point(5, 8)
        Label5.Name = "Label5"
        Label5.Size = New Size(99, 18)
        Label5.TabIndex = 10
        Label5.Text = "Target Folder:"
        ' 
        ' textboxFolder
        ' 
        textboxFolder.Location = New Point(201, 4)
        textboxFolder.Name = "textboxFolder"
        textboxFolder.Size = New Size(445, 25)
        textboxFolder.TabIndex = 11
        ' 
        ' Panel1
        ' 
        Panel1.BackColor = Color.Sienna
        Panel1.BorderStyle = BorderStyle.Fixed3D
        Panel1.Controls.Add(Button1)
        Panel1.Controls.Add(Label6)
        Panel1.Location = New Point(652, 4)
        Panel1.Name = "Panel1"
        Panel1.Size = New Size(181, 315)
        Panel1.TabIndex = 12
        ' 
        ' Button1
        ' 
        Button1.BackgroundImageLayout = ImageLayout.Zoom
        Button1.ForeColor = Color.Black
        Button1.Location = New Point(35, 41)
        Button1.Name = "Button1"
        Button1.Size = New Size(106, 63)
        Button1.TabIndex = 1
        Button1.Text = "Open JSON Creation Tool"
        Button1.UseVisualStyleBackColor = True
        ' 
        ' Label6
        ' 
        Label6.AutoSize = True
        Label6.Font = New Font("Segoe UI", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label6.ForeColor = Color.White
        Label6.Location = New Point(33, 6)
        Label6.Name = "Label6"
        Label6.Size = New Size(111, 25)
        Label6.TabIndex = 0
        Label6.Text = "App Menu:"
        ' 
        ' Form1
        ' 
        AutoScaleMode = AutoScaleMode.None
        ClientSize = New Size(845, 450)
        Controls.Add(Panel1)
        Controls.Add(textboxFolder)
        Controls.Add(Label5)
        Controls.Add(btnExtractFromFile)
        Controls.Add(btnSubmit)
        Controls.Add(Label4)
        Controls.Add(textboxTitle)
        Controls.Add(Label3)
        Controls.Add(textboxFileName)
        Controls.Add(Label2)
        Controls.Add(Label1)
        Controls.Add(richtextboxPrompt)
        Controls.Add(textboxTags)
        Font = New Font("Noto Serif Georgian", 9.749998F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        Name = "Form1"
        Text = "Prompt Factory"
        Panel1.ResumeLayout(False)
        Panel1.PerformLayout()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents textboxTags As TextBox
    Friend WithEvents richtextboxPrompt As RichTextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents textboxFileName As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents textboxTitle As TextBox
    Friend WithEvents btnSubmit As Button
    Friend WithEvents btnExtractFromFile As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents textboxFolder As TextBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label6 As Label
    Friend WithEvents Button1 As Button
End Class
