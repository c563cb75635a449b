Partial Class TimeForm : Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Friend WithEvents TimeLabel As System.Windows.Forms.Label
    Friend WithEvents CalculateButton As System.Windows.Forms.Button
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TimeLabel = New System.Windows.Forms.Label()
        Me.CalculateButton = New System.Windows.Forms.Button()
        Me.ExitButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'TimeLabel
        '
        Me.TimeLabel.Location = New System.Drawing.Point(24, 24)
        Me.TimeLabel.Name = "TimeLabel"
        Me.TimeLabel.Size = New System.Drawing.Size(248, 64)
        Me.TimeLabel.TabIndex = 0
        Me.TimeLabel.Text = "Difference In Minutes:"
        '
        'CalculateButton
        '
        Me.CalculateButton.Location = New System.Drawing.Point(48, 176)
        Me.CalculateButton.Name = "CalculateButton"
        Me.CalculateButton.Size = New System.Drawing.Size(80, 24)
        Me.CalculateButton.TabIndex = 1
        Me.CalculateButton.Text = "Calculate"
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(176, 176)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.TabIndex = 2
        Me.ExitButton.Text = "Exit"
        '
        'TimeForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(8, 20)
        Me.ClientSize = New System.Drawing.Size(288, 214)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.ExitButton, Me.CalculateButton, Me.TimeLabel})
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "TimeForm"
        Me.Text = "Time"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
