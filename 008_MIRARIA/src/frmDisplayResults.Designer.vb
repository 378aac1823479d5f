<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDisplayResults
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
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
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.ButtonPanel = New System.Windows.Forms.Panel()
        Me.ButtonSplitter = New System.Windows.Forms.Splitter()
        Me.ResultsPanel = New System.Windows.Forms.Panel()
        Me.FailureTextBox = New System.Windows.Forms.TextBox()
        Me.ResultsSplitter = New System.Windows.Forms.Splitter()
        Me.SuccessTextBox = New System.Windows.Forms.TextBox()
        Me.ButtonPanel.SuspendLayout()
        Me.ResultsPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'CloseButton
        '
        Me.CloseButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CloseButton.Location = New System.Drawing.Point(258, 5)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(75, 23)
        Me.CloseButton.TabIndex = 0
        Me.CloseButton.Text = ""
        '
        'ButtonPanel
        '
        Me.ButtonPanel.Controls.Add(Me.CloseButton)
        Me.ButtonPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonPanel.Location = New System.Drawing.Point(0, 323)
        Me.ButtonPanel.Name = "ButtonPanel"
        Me.ButtonPanel.Size = New System.Drawing.Size(592, 40)
        Me.ButtonPanel.TabIndex = 3
        '
        'ButtonSplitter
        '
        Me.ButtonSplitter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonSplitter.Location = New System.Drawing.Point(0, 320)
        Me.ButtonSplitter.MinExtra = 1
        Me.ButtonSplitter.Name = "ButtonSplitter"
        Me.ButtonSplitter.Size = New System.Drawing.Size(592, 3)
        Me.ButtonSplitter.TabIndex = 4
        Me.ButtonSplitter.TabStop = False
        '
        'ResultsPanel
        '
        Me.ResultsPanel.Controls.Add(Me.FailureTextBox)
        Me.ResultsPanel.Controls.Add(Me.ResultsSplitter)
        Me.ResultsPanel.Controls.Add(Me.SuccessTextBox)
        Me.ResultsPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ResultsPanel.Location = New System.Drawing.Point(0, 0)
        Me.ResultsPanel.Name = "ResultsPanel"
        Me.ResultsPanel.Size = New System.Drawing.Size(592, 320)
        Me.ResultsPanel.TabIndex = 5
        '
        'FailureTextBox
        '
        Me.FailureTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.FailureTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FailureTextBox.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FailureTextBox.ForeColor = System.Drawing.Color.Red
        Me.FailureTextBox.Location = New System.Drawing.Point(291, 0)
        Me.FailureTextBox.Multiline = True
        Me.FailureTextBox.Name = "FailureTextBox"
        Me.FailureTextBox.ReadOnly = True
        Me.FailureTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.FailureTextBox.Size = New System.Drawing.Size(301, 320)
        Me.FailureTextBox.TabIndex = 2
        '
        'ResultsSplitter
        '
        Me.ResultsSplitter.BackColor = System.Drawing.SystemColors.Window
        Me.ResultsSplitter.Location = New System.Drawing.Point(288, 0)
        Me.ResultsSplitter.Name = "ResultsSplitter"
        Me.ResultsSplitter.Size = New System.Drawing.Size(3, 320)
        Me.ResultsSplitter.TabIndex = 1
        Me.ResultsSplitter.TabStop = False
        '
        'SuccessTextBox
        '
        Me.SuccessTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.SuccessTextBox.Dock = System.Windows.Forms.DockStyle.Left
        Me.SuccessTextBox.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SuccessTextBox.ForeColor = System.Drawing.Color.Green
        Me.SuccessTextBox.Location = New System.Drawing.Point(0, 0)
        Me.SuccessTextBox.Multiline = True
        Me.SuccessTextBox.Name = "SuccessTextBox"
        Me.SuccessTextBox.ReadOnly = True
        Me.SuccessTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.SuccessTextBox.Size = New System.Drawing.Size(288, 320)
        Me.SuccessTextBox.TabIndex = 0
        '
        'frmDisplayResults
        '
        Me.AcceptButton = Me.CloseButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(592, 363)
        Me.Controls.Add(Me.ResultsPanel)
        Me.Controls.Add(Me.ButtonSplitter)
        Me.Controls.Add(Me.ButtonPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDisplayResults"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = ""
        Me.TopMost = True
        Me.ButtonPanel.ResumeLayout(False)
        Me.ResultsPanel.ResumeLayout(False)
        Me.ResultsPanel.PerformLayout()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents ButtonPanel As System.Windows.Forms.Panel
    Friend WithEvents ButtonSplitter As System.Windows.Forms.Splitter
    Friend WithEvents ResultsPanel As System.Windows.Forms.Panel
    Friend WithEvents FailureTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ResultsSplitter As System.Windows.Forms.Splitter
    Friend WithEvents SuccessTextBox As System.Windows.Forms.TextBox
End Class
