<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateJSON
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
        datagridviewSettings = New DataGridView()
        columnName = New DataGridViewTextBoxColumn()
        columnValue = New DataGridViewTextBoxColumn()
        btnSendJSON = New Button()
        CType(datagridviewSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' datagridviewSettings
        ' 
        datagridviewSettings.Columns.AddRange(New DataGridViewColumn() {columnName, columnValue})
        datagridviewSettings.Location = New Point(5, 4)
        datagridviewSettings.Name = "datagridviewSettings"
        datagridviewSettings.Size = New Size(445, 318)
        datagridviewSettings.TabIndex = 0
        ' 
        ' columnName
        ' 
        columnName.HeaderText = "Name"
        columnName.Name = "columnName"
        ' 
        ' columnValue
        ' 
        columnValue.HeaderText = "Value"
        columnValue.Name = "columnValue"
        ' 
        ' btnSendJSON
        ' 
        btnSendJSON.Location = New Point(456, 265)
        btnSendJSON.Name = "btnSendJSON"
        btnSendJSON.Size = New Size(181, 57)
        btnSendJSON.TabIndex = 1
        btnSendJSON.Text = "Send JSON To Sampler JSON Field"
        btnSendJSON.UseVisualStyleBackColor = True
        ' 
        ' CreateJSON
        ' 
        AutoScaleMode = AutoScaleMode.None
        ClientSize = New Size(645, 330)
        Controls.Add(btnSendJSON)
        Controls.Add(datagridviewSettings)
        Name = "CreateJSON"
        Text = "JSON Creation Tool"
        CType(datagridviewSettings, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents datagridviewSettings As DataGridView
    Friend WithEvents columnName As DataGridViewTextBoxColumn
    Friend WithEvents columnValue As DataGridViewTextBoxColumn
    Friend WithEvents btnSendJSON As Button
End Class
