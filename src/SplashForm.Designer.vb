<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SplashForm
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.uxLabel = New System.Windows.Forms.Label()
        Me.uxProgressBar = New System.Windows.Forms.ProgressBar()
        Me.uxTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'uxLabel
        '
        Me.uxLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uxLabel.Location = New System.Drawing.Point(16, 9)
        Me.uxLabel.Name = "uxLabel"
        Me.uxLabel.Size = New System.Drawing.Size(261, 41)
        Me.uxLabel.TabIndex = 0
        Me.uxLabel.Text = "CARGANDO ACTUALIZADOR, ESPERE POR FAVOR ..."
        '
        'uxProgressBar
        '
        Me.uxProgressBar.Location = New System.Drawing.Point(17, 53)
        Me.uxProgressBar.Name = "uxProgressBar"
        Me.uxProgressBar.Size = New System.Drawing.Size(258, 23)
        Me.uxProgressBar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.uxProgressBar.TabIndex = 1
        '
        'SplashForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.Disable
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(292, 84)
        Me.Controls.Add(Me.uxProgressBar)
        Me.Controls.Add(Me.uxLabel)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "SplashForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxLabel As System.Windows.Forms.Label
    Friend WithEvents uxProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents uxTimer As System.Windows.Forms.Timer
End Class
