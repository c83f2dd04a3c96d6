<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class siguiente
    Inherits DevComponents.DotNetBar.Office2007Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(siguiente))
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.panel = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.ReflectionLabel1 = New DevComponents.DotNetBar.Controls.ReflectionLabel()
        Me.WindowsVersionValue = New DevComponents.DotNetBar.LabelX()
        Me.InstallPathValue = New DevComponents.DotNetBar.LabelX()
        Me.UserNameValue = New DevComponents.DotNetBar.LabelX()
        Me.ComputerNameValue = New DevComponents.DotNetBar.LabelX()
        Me.CompatibilityLabel = New DevComponents.DotNetBar.LabelX()
        Me.InstallPathLabel = New DevComponents.DotNetBar.LabelX()
        Me.UserLabel = New DevComponents.DotNetBar.LabelX()
        Me.ComputerNameLabel = New DevComponents.DotNetBar.LabelX()
        Me.btnvolver = New DevComponents.DotNetBar.ButtonX()
        Me.panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(472, 327)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(109, 25)
        Me.ButtonX1.TabIndex = 0
        Me.ButtonX1.Text = "Instalar."
        '
        'panel
        '
        Me.panel.CanvasColor = System.Drawing.SystemColors.Control
        Me.panel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.panel.Controls.Add(Me.ReflectionLabel1)
        Me.panel.Controls.Add(Me.WindowsVersionValue)
        Me.panel.Controls.Add(Me.InstallPathValue)
        Me.panel.Controls.Add(Me.UserNameValue)
        Me.panel.Controls.Add(Me.ComputerNameValue)
        Me.panel.Controls.Add(Me.CompatibilityLabel)
        Me.panel.Controls.Add(Me.InstallPathLabel)
        Me.panel.Controls.Add(Me.UserLabel)
        Me.panel.Controls.Add(Me.ComputerNameLabel)
        Me.panel.Location = New System.Drawing.Point(28, 12)
        Me.panel.Name = "panel"
        Me.panel.Size = New System.Drawing.Size(553, 316)
        '
        '
        '
        Me.panel.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.panel.Style.BackColorGradientAngle = 90
        Me.panel.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.panel.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.panel.Style.BorderBottomWidth = 1
        Me.panel.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.panel.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.panel.Style.BorderLeftWidth = 1
        Me.panel.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.panel.Style.BorderRightWidth = 1
        Me.panel.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.panel.Style.BorderTopWidth = 1
        Me.panel.Style.CornerDiameter = 4
        Me.panel.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.panel.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.panel.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.panel.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.panel.TabIndex = 1
        Me.panel.Text = "Instalc"
        '
        'ReflectionLabel1
        '
        Me.ReflectionLabel1.BackColor = System.Drawing.Color.Transparent
        Me.ReflectionLabel1.Location = New System.Drawing.Point(123, 95)
        Me.ReflectionLabel1.Name = "ReflectionLabel1"
        Me.ReflectionLabel1.Size = New System.Drawing.Size(326, 70)
        Me.ReflectionLabel1.TabIndex = 8
        Me.ReflectionLabel1.Text = "<b><font size=""+6""><i><font color=""#5C83B4"">Instalacion Finalizada</font></i><fo" & _
            "nt color=""#B02B2C""><font color=""#ADC1D9""><font color=""#84A2C6"">Con Exito</font></f" & _
            "ont></font></font></b>"
        Me.ReflectionLabel1.Visible = False
        '
        'WindowsVersionValue
        '
        Me.WindowsVersionValue.BackColor = System.Drawing.Color.Transparent
        Me.WindowsVersionValue.Location = New System.Drawing.Point(256, 223)
        Me.WindowsVersionValue.Name = "WindowsVersionValue"
        Me.WindowsVersionValue.Size = New System.Drawing.Size(288, 23)
        Me.WindowsVersionValue.TabIndex = 7
        Me.WindowsVersionValue.Text = "Desconocido"
        '
        'InstallPathValue
        '
        Me.InstallPathValue.BackColor = System.Drawing.Color.Transparent
        Me.InstallPathValue.Location = New System.Drawing.Point(256, 164)
        Me.InstallPathValue.Name = "InstallPathValue"
        Me.InstallPathValue.Size = New System.Drawing.Size(288, 23)
        Me.InstallPathValue.TabIndex = 6
        Me.InstallPathValue.Text = "Desconocido"
        '
        'UserNameValue
        '
        Me.UserNameValue.BackColor = System.Drawing.Color.Transparent
        Me.UserNameValue.Location = New System.Drawing.Point(256, 95)
        Me.UserNameValue.Name = "UserNameValue"
        Me.UserNameValue.Size = New System.Drawing.Size(288, 23)
        Me.UserNameValue.TabIndex = 5
        Me.UserNameValue.Text = "Desconocido"
        '
        'ComputerNameValue
        '
        Me.ComputerNameValue.BackColor = System.Drawing.Color.Transparent
        Me.ComputerNameValue.Location = New System.Drawing.Point(253, 19)
        Me.ComputerNameValue.Name = "ComputerNameValue"
        Me.ComputerNameValue.Size = New System.Drawing.Size(288, 23)
        Me.ComputerNameValue.TabIndex = 4
        Me.ComputerNameValue.Text = "Desconocido"
        '
        'CompatibilityLabel
        '
        Me.CompatibilityLabel.BackColor = System.Drawing.Color.Transparent
        Me.CompatibilityLabel.Location = New System.Drawing.Point(23, 223)
        Me.CompatibilityLabel.Name = "CompatibilityLabel"
        Me.CompatibilityLabel.Size = New System.Drawing.Size(213, 23)
        Me.CompatibilityLabel.TabIndex = 3
        Me.CompatibilityLabel.Text = "Compartibilidad del programa con sistema:"
        '
        'InstallPathLabel
        '
        Me.InstallPathLabel.BackColor = System.Drawing.Color.Transparent
        Me.InstallPathLabel.Location = New System.Drawing.Point(23, 164)
        Me.InstallPathLabel.Name = "InstallPathLabel"
        Me.InstallPathLabel.Size = New System.Drawing.Size(224, 23)
        Me.InstallPathLabel.TabIndex = 2
        Me.InstallPathLabel.Text = "Ruta de instalacion por defecto:"
        '
        'UserLabel
        '
        Me.UserLabel.BackColor = System.Drawing.Color.Transparent
        Me.UserLabel.Location = New System.Drawing.Point(23, 95)
        Me.UserLabel.Name = "UserLabel"
        Me.UserLabel.Size = New System.Drawing.Size(224, 23)
        Me.UserLabel.TabIndex = 1
        Me.UserLabel.Text = "Intalacion para usuario actual llamado:"
        '
        'ComputerNameLabel
        '
        Me.ComputerNameLabel.BackColor = System.Drawing.Color.Transparent
        Me.ComputerNameLabel.Location = New System.Drawing.Point(23, 19)
        Me.ComputerNameLabel.Name = "ComputerNameLabel"
        Me.ComputerNameLabel.Size = New System.Drawing.Size(224, 23)
        Me.ComputerNameLabel.TabIndex = 0
        Me.ComputerNameLabel.Text = "Nombre de computadora donde se instalara:"
        '
        'btnvolver
        '
        Me.btnvolver.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnvolver.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnvolver.Location = New System.Drawing.Point(28, 328)
        Me.btnvolver.Name = "btnvolver"
        Me.btnvolver.Size = New System.Drawing.Size(110, 24)
        Me.btnvolver.TabIndex = 2
        Me.btnvolver.Text = "<<Volver."
        '
        'siguiente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(629, 419)
        Me.Controls.Add(Me.btnvolver)
        Me.Controls.Add(Me.panel)
        Me.Controls.Add(Me.ButtonX1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "siguiente"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Datos de Instalacion..."
        Me.panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents panel As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents CompatibilityLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents InstallPathLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents UserLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents ComputerNameLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents ComputerNameValue As DevComponents.DotNetBar.LabelX
    Friend WithEvents WindowsVersionValue As DevComponents.DotNetBar.LabelX
    Friend WithEvents InstallPathValue As DevComponents.DotNetBar.LabelX
    Friend WithEvents UserNameValue As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnvolver As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ReflectionLabel1 As DevComponents.DotNetBar.Controls.ReflectionLabel
End Class
