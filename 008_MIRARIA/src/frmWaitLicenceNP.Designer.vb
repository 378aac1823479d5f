Partial Class frmWaitLicenceNP
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'NOTA: the following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.WaitLabel = New System.Windows.Forms.Label()
        Me.WaitProgress = New System.Windows.Forms.ProgressBar()
        Me.WaitTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'WaitLabel
        '
        Me.WaitLabel.AutoSize = DataTables.GetIntValue(2) <> 0
        Me.WaitLabel.Font = New System.Drawing.Font(CipherStrings.Decrypt("", 57696), DataTables.GetFloatValue(1), CType(DataTables.GetIntValue(2), System.Drawing.FontStyle), CType(DataTables.GetIntValue(4), System.Drawing.GraphicsUnit), CType(DataTables.GetIntValue(0), Byte))
        Me.WaitLabel.Location = New System.Drawing.Point(DataTables.GetIntValue(97), DataTables.GetIntValue(19))
        Me.WaitLabel.Name = "lblWaitLicence"
        Me.WaitLabel.Size = New System.Drawing.Size(DataTables.GetIntValue(166), DataTables.GetIntValue(117))
        Me.WaitLabel.TabIndex = DataTables.GetIntValue(0)
        Me.WaitLabel.Text = CipherStrings.Decrypt("", 61745)
        Me.WaitLabel.TextAlign = CType(DataTables.GetIntValue(49), System.Drawing.ContentAlignment)
        '
        'WaitProgress
        '
        Me.WaitProgress.Location = New System.Drawing.Point(DataTables.GetIntValue(28), DataTables.GetIntValue(156))
        Me.WaitProgress.Maximum = DataTables.GetIntValue(28)
        Me.WaitProgress.Name = "prgLicenceNP"
        Me.WaitProgress.Size = New System.Drawing.Size(DataTables.GetIntValue(248), DataTables.GetIntValue(20))
        Me.WaitProgress.Step = DataTables.GetIntValue(2)
        Me.WaitProgress.TabIndex = DataTables.GetIntValue(2)
        '
        'frmWaitLicenceNP
        '
        Me.AutoScaleMode = CType(DataTables.GetIntValue(0), System.Windows.Forms.AutoScaleMode)
        Me.ClientSize = New System.Drawing.Size(DataTables.GetIntValue(249), DataTables.GetIntValue(58))
        Me.ControlBox = DataTables.GetIntValue(0) <> 0
        Me.Controls.Add(Me.WaitProgress)
        Me.Controls.Add(Me.WaitLabel)
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me.FormBorderStyle = CType(DataTables.GetIntValue(2), System.Windows.Forms.FormBorderStyle)
        Me.Name = "frmWaitLicenceNP"
        Me.ShowInTaskbar = DataTables.GetIntValue(0) <> 0
        Me.StartPosition = CType(DataTables.GetIntValue(2), System.Windows.Forms.FormStartPosition)
        Me.Text = CipherStrings.Decrypt("", 61369)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WaitLabel As System.Windows.Forms.Label
    Friend WithEvents WaitProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents WaitTimer As System.Windows.Forms.Timer
End Class
