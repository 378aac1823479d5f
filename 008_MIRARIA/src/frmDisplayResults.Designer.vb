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
        Me.FailurePanel = New System.Windows.Forms.Panel()
        Me.FailureSplitter = New System.Windows.Forms.Splitter()
        Me.SuccessPanel = New System.Windows.Forms.Panel()
        Me.SuccessTextBox = New System.Windows.Forms.TextBox()
        Me.SuccessSplitter = New System.Windows.Forms.Splitter()
        Me.FailureTextBox = New System.Windows.Forms.TextBox()
        Me.FailurePanel.SuspendLayout()
        Me.SuccessPanel.SuspendLayout()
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
        'FailurePanel
        '
        Me.FailurePanel.Controls.Add(Me.CloseButton)
        Me.FailurePanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FailurePanel.Location = New System.Drawing.Point(0, 323)
        Me.FailurePanel.Name = "FailurePanel"
        Me.FailurePanel.Size = New System.Drawing.Size(592, 40)
        Me.FailurePanel.TabIndex = 3
        '
        'FailureSplitter
        '
        Me.FailureSplitter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FailureSplitter.Location = New System.Drawing.Point(0, 320)
        Me.FailureSplitter.MinExtra = 1
        Me.FailureSplitter.Name = "FailureSplitter"
        Me.FailureSplitter.Size = New System.Drawing.Size(592, 3)
        Me.FailureSplitter.TabIndex = 4
        Me.FailureSplitter.TabStop = False
        '
        'SuccessPanel
        '
        Me.SuccessPanel.Controls.Add(Me.SuccessTextBox)
        Me.SuccessPanel.Controls.Add(Me.SuccessSplitter)
        Me.SuccessPanel.Controls.Add(Me.FailureTextBox)
        Me.SuccessPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuccessPanel.Location = New System.Drawing.Point(0, 0)
        Me.SuccessPanel.Name = "SuccessPanel"
        Me.SuccessPanel.Size = New System.Drawing.Size(592, 320)
        Me.SuccessPanel.TabIndex = 5
        '
        'SuccessTextBox
        '
        Me.SuccessTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.SuccessTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuccessTextBox.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SuccessTextBox.ForeColor = System.Drawing.Color.Red
        Me.SuccessTextBox.Location = New System.Drawing.Point(291, 0)
        Me.SuccessTextBox.Multiline = True
        Me.SuccessTextBox.Name = "SuccessTextBox"
        Me.SuccessTextBox.ReadOnly = True
        Me.SuccessTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.SuccessTextBox.Size = New System.Drawing.Size(301, 320)
        Me.SuccessTextBox.TabIndex = 2
        '
        'SuccessSplitter
        '
        Me.SuccessSplitter.BackColor = System.Drawing.SystemColors.Window
        Me.SuccessSplitter.Location = New System.Drawing.Point(288, 0)
        Me.SuccessSplitter.Name = "SuccessSplitter"
        Me.SuccessSplitter.Size = New System.Drawing.Size(3, 320)
        Me.SuccessSplitter.TabIndex = 1
        Me.SuccessSplitter.TabStop = False
        '
        'FailureTextBox
        '
        Me.FailureTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.FailureTextBox.Dock = System.Windows.Forms.DockStyle.Left
        Me.FailureTextBox.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FailureTextBox.ForeColor = System.Drawing.Color.Green
        Me.FailureTextBox.Location = New System.Drawing.Point(0, 0)
        Me.FailureTextBox.Multiline = True
        Me.FailureTextBox.Name = "FailureTextBox"
        Me.FailureTextBox.ReadOnly = True
        Me.FailureTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.FailureTextBox.Size = New System.Drawing.Size(288, 320)
        Me.FailureTextBox.TabIndex = 0
        '
        'frmDisplayResults
        '
        Me.AcceptButton = Me.CloseButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(592, 363)
        Me.Controls.Add(Me.SuccessPanel)
        Me.Controls.Add(Me.FailureSplitter)
        Me.Controls.Add(Me.FailurePanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDisplayResults"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = ""
        Me.TopMost = True
        Me.FailurePanel.ResumeLayout(False)
        Me.SuccessPanel.ResumeLayout(False)
        Me.SuccessPanel.PerformLayout()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents FailurePanel As System.Windows.Forms.Panel
    Friend WithEvents FailureSplitter As System.Windows.Forms.Splitter
    Friend WithEvents SuccessPanel As System.Windows.Forms.Panel
    Friend WithEvents SuccessTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SuccessSplitter As System.Windows.Forms.Splitter
    Friend WithEvents FailureTextBox As System.Windows.Forms.TextBox
End Class
