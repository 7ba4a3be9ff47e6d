Partial Class ActualizacionForm
    Inherits Recursos.Comun.ControlUX.GalvaraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ActualizacionForm))
        Me.uxPanelProgreso = New System.Windows.Forms.Panel
        Me.uxLabelEstado = New System.Windows.Forms.Label
        Me.uxTextBoxEstado = New System.Windows.Forms.TextBox
        Me.uxPictureBoxFinalizado = New System.Windows.Forms.PictureBox
        Me.uxLabelPorcentaje = New System.Windows.Forms.Label
        Me.uxLabelFinalizado = New System.Windows.Forms.Label
        Me.uxButtonVolver = New System.Windows.Forms.Button
        Me.uxLabelBytes = New System.Windows.Forms.Label
        Me.uxPanelPublicidad = New System.Windows.Forms.Panel
        Me.uxPictureBoxPublicidad = New System.Windows.Forms.PictureBox
        Me.uxLabelProgreso = New System.Windows.Forms.Label
        Me.uxButtonCancelar = New System.Windows.Forms.Button
        Me.uxProgressBar = New System.Windows.Forms.ProgressBar
        Me.uxPanelComponentes = New System.Windows.Forms.Panel
        Me.uxButtonActualizarAmbos = New System.Windows.Forms.Button
        Me.uxButtonSalir = New System.Windows.Forms.Button
        Me.uxButtonOpciones = New System.Windows.Forms.Button
        Me.uxGroupBoxAviso = New System.Windows.Forms.GroupBox
        Me.uxLabelAviso = New System.Windows.Forms.Label
        Me.uxButtonActualizarSeleccionado = New System.Windows.Forms.Button
        Me.uxGroupBoxLeyenda = New System.Windows.Forms.GroupBox
        Me.uxLabelAlDia = New System.Windows.Forms.Label
        Me.uxPictureBoxAlDia = New System.Windows.Forms.PictureBox
        Me.uxLabelOpcional = New System.Windows.Forms.Label
        Me.uxLabelObligatorio = New System.Windows.Forms.Label
        Me.uxPictureBoxOpcional = New System.Windows.Forms.PictureBox
        Me.uxPictureBoxObligatorio = New System.Windows.Forms.PictureBox
        Me.uxLabelListaComponentes = New System.Windows.Forms.Label
        Me.uxDataGridView = New System.Windows.Forms.DataGridView
        Me.uxColumnIdModulo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNombre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnVersionInstalada = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnVersionUltima = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFecha = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnVersionPrincipal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnVersionSecundaria = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnRutaInstalacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnArchivoRAR = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnArchivoMaestro = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTipoListados = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCambiosVersion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTamanoDescarga = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPrincipal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxPanelOpciones = New System.Windows.Forms.Panel
        Me.uxCheckBoxVerVersionesBeta = New System.Windows.Forms.CheckBox
        Me.uxLabelOtros = New System.Windows.Forms.Label
        Me.uxButtonVolverOpciones = New System.Windows.Forms.Button
        Me.uxLabelLugares = New System.Windows.Forms.Label
        Me.uxButtonPredeterminado = New System.Windows.Forms.Button
        Me.uxCheckBoxRemoto = New System.Windows.Forms.CheckBox
        Me.uxLabelOpciones = New System.Windows.Forms.Label
        Me.uxDataGridViewRutasDescarga = New System.Windows.Forms.DataGridView
        Me.uxColumnRDIdRutaDescarga = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnRDNombre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnRDTipo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnRDTipoDesc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnRDPrincipal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnRDPrincipalDesc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnRDServidor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnRDCarpeta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnRDDisponible = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnRDDisponibleDesc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnRDPredeterminado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnRDPredeterminadoDesc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDireccionHttp = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxPanelSimplificado = New System.Windows.Forms.Panel
        Me.uxPictureBoxFinalizadoSimplificado = New System.Windows.Forms.PictureBox
        Me.uxLabelBytesSimplificado = New System.Windows.Forms.Label
        Me.uxlblEstadoSimplificado = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.uxbtnActualizar = New System.Windows.Forms.Button
        Me.uxLabelPorcentajeSimplificado = New System.Windows.Forms.Label
        Me.uxLabelFinalizadoSimplificado = New System.Windows.Forms.Label
        Me.uxbtnVerMasOpciones = New System.Windows.Forms.Button
        Me.uxLabelProgresoSimplificado = New System.Windows.Forms.Label
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxProgressBarSimplificado = New System.Windows.Forms.ProgressBar
        Me.uxPanelProgreso.SuspendLayout()
        CType(Me.uxPictureBoxFinalizado, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxPanelPublicidad.SuspendLayout()
        CType(Me.uxPictureBoxPublicidad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxPanelComponentes.SuspendLayout()
        Me.uxGroupBoxAviso.SuspendLayout()
        Me.uxGroupBoxLeyenda.SuspendLayout()
        CType(Me.uxPictureBoxAlDia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxPictureBoxOpcional, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxPictureBoxObligatorio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxPanelOpciones.SuspendLayout()
        CType(Me.uxDataGridViewRutasDescarga, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxPanelSimplificado.SuspendLayout()
        CType(Me.uxPictureBoxFinalizadoSimplificado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxPanelProgreso
        '
        Me.uxPanelProgreso.BackColor = System.Drawing.Color.LightSteelBlue
        Me.uxPanelProgreso.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.uxPanelProgreso.Controls.Add(Me.uxLabelEstado)
        Me.uxPanelProgreso.Controls.Add(Me.uxTextBoxEstado)
        Me.uxPanelProgreso.Controls.Add(Me.uxPictureBoxFinalizado)
        Me.uxPanelProgreso.Controls.Add(Me.uxLabelPorcentaje)
        Me.uxPanelProgreso.Controls.Add(Me.uxLabelFinalizado)
        Me.uxPanelProgreso.Controls.Add(Me.uxButtonVolver)
        Me.uxPanelProgreso.Controls.Add(Me.uxLabelBytes)
        Me.uxPanelProgreso.Controls.Add(Me.uxPanelPublicidad)
        Me.uxPanelProgreso.Controls.Add(Me.uxLabelProgreso)
        Me.uxPanelProgreso.Controls.Add(Me.uxButtonCancelar)
        Me.uxPanelProgreso.Controls.Add(Me.uxProgressBar)
        Me.uxPanelProgreso.Location = New System.Drawing.Point(537, 0)
        Me.uxPanelProgreso.Name = "uxPanelProgreso"
        Me.uxPanelProgreso.Size = New System.Drawing.Size(537, 327)
        Me.uxPanelProgreso.TabIndex = 2
        '
        'uxLabelEstado
        '
        Me.uxLabelEstado.AutoSize = True
        Me.uxLabelEstado.Location = New System.Drawing.Point(8, 4)
        Me.uxLabelEstado.Name = "uxLabelEstado"
        Me.uxLabelEstado.Size = New System.Drawing.Size(40, 13)
        Me.uxLabelEstado.TabIndex = 0
        Me.uxLabelEstado.Text = "Estado"
        '
        'uxTextBoxEstado
        '
        Me.uxTextBoxEstado.BackColor = System.Drawing.Color.Azure
        Me.uxTextBoxEstado.Location = New System.Drawing.Point(9, 20)
        Me.uxTextBoxEstado.Multiline = True
        Me.uxTextBoxEstado.Name = "uxTextBoxEstado"
        Me.uxTextBoxEstado.ReadOnly = True
        Me.uxTextBoxEstado.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.uxTextBoxEstado.Size = New System.Drawing.Size(513, 222)
        Me.uxTextBoxEstado.TabIndex = 1
        '
        'uxPictureBoxFinalizado
        '
        Me.uxPictureBoxFinalizado.InitialImage = Nothing
        Me.uxPictureBoxFinalizado.Location = New System.Drawing.Point(319, 243)
        Me.uxPictureBoxFinalizado.Name = "uxPictureBoxFinalizado"
        Me.uxPictureBoxFinalizado.Size = New System.Drawing.Size(19, 17)
        Me.uxPictureBoxFinalizado.TabIndex = 10
        Me.uxPictureBoxFinalizado.TabStop = False
        Me.uxPictureBoxFinalizado.Visible = False
        '
        'uxLabelPorcentaje
        '
        Me.uxLabelPorcentaje.Location = New System.Drawing.Point(68, 245)
        Me.uxLabelPorcentaje.Name = "uxLabelPorcentaje"
        Me.uxLabelPorcentaje.Size = New System.Drawing.Size(39, 13)
        Me.uxLabelPorcentaje.TabIndex = 4
        Me.uxLabelPorcentaje.Text = "0 %"
        '
        'uxLabelFinalizado
        '
        Me.uxLabelFinalizado.AutoSize = True
        Me.uxLabelFinalizado.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uxLabelFinalizado.ForeColor = System.Drawing.Color.ForestGreen
        Me.uxLabelFinalizado.Location = New System.Drawing.Point(343, 245)
        Me.uxLabelFinalizado.Name = "uxLabelFinalizado"
        Me.uxLabelFinalizado.Size = New System.Drawing.Size(179, 13)
        Me.uxLabelFinalizado.TabIndex = 5
        Me.uxLabelFinalizado.Text = "La actualización ha terminado."
        Me.uxLabelFinalizado.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.uxLabelFinalizado.Visible = False
        '
        'uxButtonVolver
        '
        Me.uxButtonVolver.BackColor = System.Drawing.Color.Transparent
        Me.uxButtonVolver.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.uxButtonVolver.FlatAppearance.BorderSize = 4
        Me.uxButtonVolver.Location = New System.Drawing.Point(241, 292)
        Me.uxButtonVolver.Name = "uxButtonVolver"
        Me.uxButtonVolver.Size = New System.Drawing.Size(145, 25)
        Me.uxButtonVolver.TabIndex = 8
        Me.uxButtonVolver.Tag = "Ver16"
        Me.uxButtonVolver.Text = "Ver más actualizaciones"
        Me.uxButtonVolver.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.uxButtonVolver.UseVisualStyleBackColor = False
        Me.uxButtonVolver.Visible = False
        '
        'uxLabelBytes
        '
        Me.uxLabelBytes.AutoSize = True
        Me.uxLabelBytes.Location = New System.Drawing.Point(8, 287)
        Me.uxLabelBytes.Name = "uxLabelBytes"
        Me.uxLabelBytes.Size = New System.Drawing.Size(132, 13)
        Me.uxLabelBytes.TabIndex = 7
        Me.uxLabelBytes.Text = "Completados 0 de 0 bytes"
        '
        'uxPanelPublicidad
        '
        Me.uxPanelPublicidad.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.uxPanelPublicidad.Controls.Add(Me.uxPictureBoxPublicidad)
        Me.uxPanelPublicidad.Location = New System.Drawing.Point(9, 25)
        Me.uxPanelPublicidad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxPanelPublicidad.Name = "uxPanelPublicidad"
        Me.uxPanelPublicidad.Size = New System.Drawing.Size(513, 89)
        Me.uxPanelPublicidad.TabIndex = 2
        Me.uxPanelPublicidad.Visible = False
        '
        'uxPictureBoxPublicidad
        '
        Me.uxPictureBoxPublicidad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uxPictureBoxPublicidad.Image = CType(resources.GetObject("uxPictureBoxPublicidad.Image"), System.Drawing.Image)
        Me.uxPictureBoxPublicidad.Location = New System.Drawing.Point(0, 0)
        Me.uxPictureBoxPublicidad.Name = "uxPictureBoxPublicidad"
        Me.uxPictureBoxPublicidad.Size = New System.Drawing.Size(509, 85)
        Me.uxPictureBoxPublicidad.TabIndex = 0
        Me.uxPictureBoxPublicidad.TabStop = False
        '
        'uxLabelProgreso
        '
        Me.uxLabelProgreso.AutoSize = True
        Me.uxLabelProgreso.Location = New System.Drawing.Point(8, 245)
        Me.uxLabelProgreso.Name = "uxLabelProgreso"
        Me.uxLabelProgreso.Size = New System.Drawing.Size(50, 13)
        Me.uxLabelProgreso.TabIndex = 3
        Me.uxLabelProgreso.Text = "Progreso"
        '
        'uxButtonCancelar
        '
        Me.uxButtonCancelar.BackColor = System.Drawing.Color.Transparent
        Me.uxButtonCancelar.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.uxButtonCancelar.FlatAppearance.BorderSize = 4
        Me.uxButtonCancelar.Location = New System.Drawing.Point(387, 292)
        Me.uxButtonCancelar.Name = "uxButtonCancelar"
        Me.uxButtonCancelar.Size = New System.Drawing.Size(135, 25)
        Me.uxButtonCancelar.TabIndex = 9
        Me.uxButtonCancelar.Tag = "Stop16"
        Me.uxButtonCancelar.Text = sCadenaCancelar
        Me.uxButtonCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.uxButtonCancelar.UseVisualStyleBackColor = False
        '
        'uxProgressBar
        '
        Me.uxProgressBar.BackColor = System.Drawing.Color.Honeydew
        Me.uxProgressBar.Location = New System.Drawing.Point(9, 261)
        Me.uxProgressBar.Name = "uxProgressBar"
        Me.uxProgressBar.Size = New System.Drawing.Size(513, 23)
        Me.uxProgressBar.TabIndex = 6
        '
        'uxPanelComponentes
        '
        Me.uxPanelComponentes.BackColor = System.Drawing.Color.LightSteelBlue
        Me.uxPanelComponentes.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.uxPanelComponentes.Controls.Add(Me.uxButtonActualizarAmbos)
        Me.uxPanelComponentes.Controls.Add(Me.uxButtonSalir)
        Me.uxPanelComponentes.Controls.Add(Me.uxButtonOpciones)
        Me.uxPanelComponentes.Controls.Add(Me.uxGroupBoxAviso)
        Me.uxPanelComponentes.Controls.Add(Me.uxButtonActualizarSeleccionado)
        Me.uxPanelComponentes.Controls.Add(Me.uxGroupBoxLeyenda)
        Me.uxPanelComponentes.Controls.Add(Me.uxLabelListaComponentes)
        Me.uxPanelComponentes.Controls.Add(Me.uxDataGridView)
        Me.uxPanelComponentes.Location = New System.Drawing.Point(0, 0)
        Me.uxPanelComponentes.Name = "uxPanelComponentes"
        Me.uxPanelComponentes.Size = New System.Drawing.Size(537, 327)
        Me.uxPanelComponentes.TabIndex = 0
        '
        'uxButtonActualizarAmbos
        '
        Me.uxButtonActualizarAmbos.BackColor = System.Drawing.Color.Transparent
        Me.uxButtonActualizarAmbos.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.uxButtonActualizarAmbos.FlatAppearance.BorderSize = 4
        Me.uxButtonActualizarAmbos.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uxButtonActualizarAmbos.Image = CType(resources.GetObject("uxButtonActualizarAmbos.Image"), System.Drawing.Image)
        Me.uxButtonActualizarAmbos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.uxButtonActualizarAmbos.Location = New System.Drawing.Point(395, 216)
        Me.uxButtonActualizarAmbos.Name = "uxButtonActualizarAmbos"
        Me.uxButtonActualizarAmbos.Size = New System.Drawing.Size(135, 25)
        Me.uxButtonActualizarAmbos.TabIndex = 6
        Me.uxButtonActualizarAmbos.Tag = ""
        Me.uxButtonActualizarAmbos.Text = "Actualizar lo necesario"
        Me.uxButtonActualizarAmbos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.uxButtonActualizarAmbos.UseVisualStyleBackColor = False
        '
        'uxButtonSalir
        '
        Me.uxButtonSalir.BackColor = System.Drawing.Color.Transparent
        Me.uxButtonSalir.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.uxButtonSalir.FlatAppearance.BorderSize = 4
        Me.uxButtonSalir.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uxButtonSalir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.uxButtonSalir.Location = New System.Drawing.Point(395, 291)
        Me.uxButtonSalir.Name = "uxButtonSalir"
        Me.uxButtonSalir.Size = New System.Drawing.Size(135, 25)
        Me.uxButtonSalir.TabIndex = 9
        Me.uxButtonSalir.Tag = "Salir16"
        Me.uxButtonSalir.Text = sCadenaSalir
        Me.uxButtonSalir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.uxButtonSalir.UseVisualStyleBackColor = False
        '
        'uxButtonOpciones
        '
        Me.uxButtonOpciones.BackColor = System.Drawing.Color.Transparent
        Me.uxButtonOpciones.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.uxButtonOpciones.FlatAppearance.BorderSize = 4
        Me.uxButtonOpciones.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uxButtonOpciones.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.uxButtonOpciones.Location = New System.Drawing.Point(395, 266)
        Me.uxButtonOpciones.Name = "uxButtonOpciones"
        Me.uxButtonOpciones.Size = New System.Drawing.Size(135, 25)
        Me.uxButtonOpciones.TabIndex = 8
        Me.uxButtonOpciones.Tag = "Bajar16"
        Me.uxButtonOpciones.Text = "Opciones"
        Me.uxButtonOpciones.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.uxButtonOpciones.UseVisualStyleBackColor = False
        '
        'uxGroupBoxAviso
        '
        Me.uxGroupBoxAviso.BackColor = System.Drawing.Color.LightSteelBlue
        Me.uxGroupBoxAviso.Controls.Add(Me.uxLabelAviso)
        Me.uxGroupBoxAviso.Location = New System.Drawing.Point(397, 2)
        Me.uxGroupBoxAviso.Name = "uxGroupBoxAviso"
        Me.uxGroupBoxAviso.Size = New System.Drawing.Size(130, 71)
        Me.uxGroupBoxAviso.TabIndex = 2
        Me.uxGroupBoxAviso.TabStop = False
        Me.uxGroupBoxAviso.Text = "Aviso"
        '
        'uxLabelAviso
        '
        Me.uxLabelAviso.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uxLabelAviso.ForeColor = System.Drawing.Color.DarkRed
        Me.uxLabelAviso.Location = New System.Drawing.Point(6, 17)
        Me.uxLabelAviso.Name = "uxLabelAviso"
        Me.uxLabelAviso.Size = New System.Drawing.Size(118, 49)
        Me.uxLabelAviso.TabIndex = 0
        Me.uxLabelAviso.Text = "Recuerde que debe cerrar todos los programas de Galvara antes de continuar con la " & _
            "actualización."
        '
        'uxButtonActualizarSeleccionado
        '
        Me.uxButtonActualizarSeleccionado.BackColor = System.Drawing.Color.Transparent
        Me.uxButtonActualizarSeleccionado.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.uxButtonActualizarSeleccionado.FlatAppearance.BorderSize = 4
        Me.uxButtonActualizarSeleccionado.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uxButtonActualizarSeleccionado.Location = New System.Drawing.Point(395, 241)
        Me.uxButtonActualizarSeleccionado.Name = "uxButtonActualizarSeleccionado"
        Me.uxButtonActualizarSeleccionado.Size = New System.Drawing.Size(135, 25)
        Me.uxButtonActualizarSeleccionado.TabIndex = 7
        Me.uxButtonActualizarSeleccionado.Tag = "CheckSi16"
        Me.uxButtonActualizarSeleccionado.Text = "Actualizar selección"
        Me.uxButtonActualizarSeleccionado.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.uxButtonActualizarSeleccionado.UseVisualStyleBackColor = False
        '
        'uxGroupBoxLeyenda
        '
        Me.uxGroupBoxLeyenda.BackColor = System.Drawing.Color.LightSteelBlue
        Me.uxGroupBoxLeyenda.Controls.Add(Me.uxLabelAlDia)
        Me.uxGroupBoxLeyenda.Controls.Add(Me.uxPictureBoxAlDia)
        Me.uxGroupBoxLeyenda.Controls.Add(Me.uxLabelOpcional)
        Me.uxGroupBoxLeyenda.Controls.Add(Me.uxLabelObligatorio)
        Me.uxGroupBoxLeyenda.Controls.Add(Me.uxPictureBoxOpcional)
        Me.uxGroupBoxLeyenda.Controls.Add(Me.uxPictureBoxObligatorio)
        Me.uxGroupBoxLeyenda.Location = New System.Drawing.Point(398, 75)
        Me.uxGroupBoxLeyenda.Name = "uxGroupBoxLeyenda"
        Me.uxGroupBoxLeyenda.Size = New System.Drawing.Size(129, 92)
        Me.uxGroupBoxLeyenda.TabIndex = 3
        Me.uxGroupBoxLeyenda.TabStop = False
        Me.uxGroupBoxLeyenda.Text = "Leyenda"
        '
        'uxLabelAlDia
        '
        Me.uxLabelAlDia.AutoSize = True
        Me.uxLabelAlDia.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uxLabelAlDia.Location = New System.Drawing.Point(58, 68)
        Me.uxLabelAlDia.Name = "uxLabelAlDia"
        Me.uxLabelAlDia.Size = New System.Drawing.Size(33, 13)
        Me.uxLabelAlDia.TabIndex = 2
        Me.uxLabelAlDia.Text = "Al día"
        '
        'uxPictureBoxAlDia
        '
        Me.uxPictureBoxAlDia.BackColor = System.Drawing.Color.LightGreen
        Me.uxPictureBoxAlDia.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.uxPictureBoxAlDia.Location = New System.Drawing.Point(10, 66)
        Me.uxPictureBoxAlDia.Name = "uxPictureBoxAlDia"
        Me.uxPictureBoxAlDia.Size = New System.Drawing.Size(41, 19)
        Me.uxPictureBoxAlDia.TabIndex = 9
        Me.uxPictureBoxAlDia.TabStop = False
        Me.uxPictureBoxAlDia.Tag = ""
        '
        'uxLabelOpcional
        '
        Me.uxLabelOpcional.AutoSize = True
        Me.uxLabelOpcional.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uxLabelOpcional.Location = New System.Drawing.Point(58, 42)
        Me.uxLabelOpcional.Name = "uxLabelOpcional"
        Me.uxLabelOpcional.Size = New System.Drawing.Size(48, 13)
        Me.uxLabelOpcional.TabIndex = 1
        Me.uxLabelOpcional.Text = "Opcional"
        '
        'uxLabelObligatorio
        '
        Me.uxLabelObligatorio.AutoSize = True
        Me.uxLabelObligatorio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uxLabelObligatorio.Location = New System.Drawing.Point(58, 17)
        Me.uxLabelObligatorio.Name = "uxLabelObligatorio"
        Me.uxLabelObligatorio.Size = New System.Drawing.Size(59, 13)
        Me.uxLabelObligatorio.TabIndex = 0
        Me.uxLabelObligatorio.Text = "Obligatorio"
        '
        'uxPictureBoxOpcional
        '
        Me.uxPictureBoxOpcional.BackColor = System.Drawing.Color.Khaki
        Me.uxPictureBoxOpcional.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.uxPictureBoxOpcional.Location = New System.Drawing.Point(10, 41)
        Me.uxPictureBoxOpcional.Name = "uxPictureBoxOpcional"
        Me.uxPictureBoxOpcional.Size = New System.Drawing.Size(41, 19)
        Me.uxPictureBoxOpcional.TabIndex = 6
        Me.uxPictureBoxOpcional.TabStop = False
        '
        'uxPictureBoxObligatorio
        '
        Me.uxPictureBoxObligatorio.BackColor = System.Drawing.Color.LightCoral
        Me.uxPictureBoxObligatorio.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.uxPictureBoxObligatorio.Location = New System.Drawing.Point(10, 16)
        Me.uxPictureBoxObligatorio.Name = "uxPictureBoxObligatorio"
        Me.uxPictureBoxObligatorio.Size = New System.Drawing.Size(41, 19)
        Me.uxPictureBoxObligatorio.TabIndex = 5
        Me.uxPictureBoxObligatorio.TabStop = False
        '
        'uxLabelListaComponentes
        '
        Me.uxLabelListaComponentes.AutoSize = True
        Me.uxLabelListaComponentes.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uxLabelListaComponentes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.uxLabelListaComponentes.Location = New System.Drawing.Point(1, 3)
        Me.uxLabelListaComponentes.Name = "uxLabelListaComponentes"
        Me.uxLabelListaComponentes.Size = New System.Drawing.Size(146, 14)
        Me.uxLabelListaComponentes.TabIndex = 0
        Me.uxLabelListaComponentes.Text = "Lista de componentes:"
        '
        'uxDataGridView
        '
        Me.uxDataGridView.AllowUserToAddRows = False
        Me.uxDataGridView.AllowUserToDeleteRows = False
        Me.uxDataGridView.AllowUserToOrderColumns = True
        Me.uxDataGridView.AllowUserToResizeColumns = False
        Me.uxDataGridView.AllowUserToResizeRows = False
        Me.uxDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxDataGridView.BackgroundColor = System.Drawing.Color.Azure
        Me.uxDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.uxDataGridView.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        Me.uxDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdModulo, Me.uxColumnNombre, Me.uxColumnVersionInstalada, Me.uxColumnVersionUltima, Me.uxColumnFecha, Me.uxColumnVersionPrincipal, Me.uxColumnVersionSecundaria, Me.uxColumnRutaInstalacion, Me.uxColumnArchivoRAR, Me.uxColumnArchivoMaestro, Me.uxColumnTipoListados, Me.uxColumnCambiosVersion, Me.uxColumnTamanoDescarga, Me.uxColumnPrincipal})
        Me.uxDataGridView.GridColor = System.Drawing.Color.CadetBlue
        Me.uxDataGridView.Location = New System.Drawing.Point(3, 20)
        Me.uxDataGridView.Name = "uxDataGridView"
        Me.uxDataGridView.ReadOnly = True
        Me.uxDataGridView.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        Me.uxDataGridView.RowHeadersWidth = 24
        Me.uxDataGridView.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.uxDataGridView.ShowCellErrors = False
        Me.uxDataGridView.ShowEditingIcon = False
        Me.uxDataGridView.ShowRowErrors = False
        Me.uxDataGridView.Size = New System.Drawing.Size(389, 297)
        Me.uxDataGridView.TabIndex = 1
        '
        'uxColumnIdModulo
        '
        Me.uxColumnIdModulo.DataPropertyName = "IdModulo"
        Me.uxColumnIdModulo.HeaderText = "IdModulo"
        Me.uxColumnIdModulo.Name = "uxColumnIdModulo"
        Me.uxColumnIdModulo.ReadOnly = True
        Me.uxColumnIdModulo.Visible = False
        '
        'uxColumnNombre
        '
        Me.uxColumnNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNombre.DataPropertyName = "Nombre"
        Me.uxColumnNombre.HeaderText = "Componente"
        Me.uxColumnNombre.Name = "uxColumnNombre"
        Me.uxColumnNombre.ReadOnly = True
        Me.uxColumnNombre.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnNombre.Width = 172
        '
        'uxColumnVersionInstalada
        '
        Me.uxColumnVersionInstalada.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnVersionInstalada.DataPropertyName = "VersionInstalada"
        Me.uxColumnVersionInstalada.HeaderText = "Versión instalada"
        Me.uxColumnVersionInstalada.Name = "uxColumnVersionInstalada"
        Me.uxColumnVersionInstalada.ReadOnly = True
        Me.uxColumnVersionInstalada.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnVersionInstalada.Width = 60
        '
        'uxColumnVersionUltima
        '
        Me.uxColumnVersionUltima.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnVersionUltima.DataPropertyName = "Version"
        Me.uxColumnVersionUltima.HeaderText = "Versión disponible"
        Me.uxColumnVersionUltima.Name = "uxColumnVersionUltima"
        Me.uxColumnVersionUltima.ReadOnly = True
        Me.uxColumnVersionUltima.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnVersionUltima.Width = 60
        '
        'uxColumnFecha
        '
        Me.uxColumnFecha.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFecha.DataPropertyName = "Fecha"
        Me.uxColumnFecha.HeaderText = "Fecha"
        Me.uxColumnFecha.Name = "uxColumnFecha"
        Me.uxColumnFecha.ReadOnly = True
        Me.uxColumnFecha.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnFecha.Width = 70
        '
        'uxColumnVersionPrincipal
        '
        Me.uxColumnVersionPrincipal.DataPropertyName = "VersionPrincipal"
        Me.uxColumnVersionPrincipal.HeaderText = "Versión principal"
        Me.uxColumnVersionPrincipal.Name = "uxColumnVersionPrincipal"
        Me.uxColumnVersionPrincipal.ReadOnly = True
        Me.uxColumnVersionPrincipal.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnVersionPrincipal.Visible = False
        '
        'uxColumnVersionSecundaria
        '
        Me.uxColumnVersionSecundaria.DataPropertyName = "VersionSecundaria"
        Me.uxColumnVersionSecundaria.HeaderText = "Versión secundaria"
        Me.uxColumnVersionSecundaria.Name = "uxColumnVersionSecundaria"
        Me.uxColumnVersionSecundaria.ReadOnly = True
        Me.uxColumnVersionSecundaria.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnVersionSecundaria.Visible = False
        '
        'uxColumnRutaInstalacion
        '
        Me.uxColumnRutaInstalacion.DataPropertyName = "RutaInstalacion"
        Me.uxColumnRutaInstalacion.HeaderText = "Ruta instalación"
        Me.uxColumnRutaInstalacion.Name = "uxColumnRutaInstalacion"
        Me.uxColumnRutaInstalacion.ReadOnly = True
        Me.uxColumnRutaInstalacion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnRutaInstalacion.Visible = False
        '
        'uxColumnArchivoRAR
        '
        Me.uxColumnArchivoRAR.DataPropertyName = "ArchivoRAR"
        Me.uxColumnArchivoRAR.HeaderText = "Archivo RAR"
        Me.uxColumnArchivoRAR.Name = "uxColumnArchivoRAR"
        Me.uxColumnArchivoRAR.ReadOnly = True
        Me.uxColumnArchivoRAR.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnArchivoRAR.Visible = False
        '
        'uxColumnArchivoMaestro
        '
        Me.uxColumnArchivoMaestro.DataPropertyName = "ArchivoMaestro"
        Me.uxColumnArchivoMaestro.HeaderText = "Archivo maestro"
        Me.uxColumnArchivoMaestro.Name = "uxColumnArchivoMaestro"
        Me.uxColumnArchivoMaestro.ReadOnly = True
        Me.uxColumnArchivoMaestro.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnArchivoMaestro.Visible = False
        '
        'uxColumnTipoListados
        '
        Me.uxColumnTipoListados.DataPropertyName = "TipoListados"
        Me.uxColumnTipoListados.HeaderText = "Tipo listados"
        Me.uxColumnTipoListados.Name = "uxColumnTipoListados"
        Me.uxColumnTipoListados.ReadOnly = True
        Me.uxColumnTipoListados.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnTipoListados.Visible = False
        '
        'uxColumnCambiosVersion
        '
        Me.uxColumnCambiosVersion.DataPropertyName = "CambiosVersion"
        Me.uxColumnCambiosVersion.HeaderText = "CambiosVersion"
        Me.uxColumnCambiosVersion.Name = "uxColumnCambiosVersion"
        Me.uxColumnCambiosVersion.ReadOnly = True
        Me.uxColumnCambiosVersion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnCambiosVersion.Visible = False
        '
        'uxColumnTamanoDescarga
        '
        Me.uxColumnTamanoDescarga.DataPropertyName = "TamanoDescarga"
        Me.uxColumnTamanoDescarga.HeaderText = "TamanoDescarga"
        Me.uxColumnTamanoDescarga.Name = "uxColumnTamanoDescarga"
        Me.uxColumnTamanoDescarga.ReadOnly = True
        Me.uxColumnTamanoDescarga.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnTamanoDescarga.Visible = False
        '
        'uxColumnPrincipal
        '
        Me.uxColumnPrincipal.DataPropertyName = "Principal"
        Me.uxColumnPrincipal.HeaderText = "Principal"
        Me.uxColumnPrincipal.Name = "uxColumnPrincipal"
        Me.uxColumnPrincipal.ReadOnly = True
        Me.uxColumnPrincipal.Visible = False
        '
        'uxPanelOpciones
        '
        Me.uxPanelOpciones.BackColor = System.Drawing.Color.LightSteelBlue
        Me.uxPanelOpciones.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.uxPanelOpciones.Controls.Add(Me.uxCheckBoxVerVersionesBeta)
        Me.uxPanelOpciones.Controls.Add(Me.uxLabelOtros)
        Me.uxPanelOpciones.Controls.Add(Me.uxButtonVolverOpciones)
        Me.uxPanelOpciones.Controls.Add(Me.uxLabelLugares)
        Me.uxPanelOpciones.Controls.Add(Me.uxButtonPredeterminado)
        Me.uxPanelOpciones.Controls.Add(Me.uxCheckBoxRemoto)
        Me.uxPanelOpciones.Controls.Add(Me.uxLabelOpciones)
        Me.uxPanelOpciones.Controls.Add(Me.uxDataGridViewRutasDescarga)
        Me.uxPanelOpciones.Location = New System.Drawing.Point(0, 325)
        Me.uxPanelOpciones.Name = "uxPanelOpciones"
        Me.uxPanelOpciones.Size = New System.Drawing.Size(537, 327)
        Me.uxPanelOpciones.TabIndex = 1
        '
        'uxCheckBoxVerVersionesBeta
        '
        Me.uxCheckBoxVerVersionesBeta.AutoSize = True
        Me.uxCheckBoxVerVersionesBeta.Location = New System.Drawing.Point(325, 296)
        Me.uxCheckBoxVerVersionesBeta.Name = "uxCheckBoxVerVersionesBeta"
        Me.uxCheckBoxVerVersionesBeta.Size = New System.Drawing.Size(116, 17)
        Me.uxCheckBoxVerVersionesBeta.TabIndex = 7
        Me.uxCheckBoxVerVersionesBeta.Text = "Ver versiones beta"
        Me.uxCheckBoxVerVersionesBeta.UseVisualStyleBackColor = True
        '
        'uxLabelOtros
        '
        Me.uxLabelOtros.AutoSize = True
        Me.uxLabelOtros.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uxLabelOtros.ForeColor = System.Drawing.SystemColors.ControlText
        Me.uxLabelOtros.Location = New System.Drawing.Point(4, 277)
        Me.uxLabelOtros.Name = "uxLabelOtros"
        Me.uxLabelOtros.Size = New System.Drawing.Size(38, 13)
        Me.uxLabelOtros.TabIndex = 5
        Me.uxLabelOtros.Text = "Otros:"
        '
        'uxButtonVolverOpciones
        '
        Me.uxButtonVolverOpciones.BackColor = System.Drawing.Color.Transparent
        Me.uxButtonVolverOpciones.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.uxButtonVolverOpciones.FlatAppearance.BorderSize = 4
        Me.uxButtonVolverOpciones.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.uxButtonVolverOpciones.Location = New System.Drawing.Point(393, 3)
        Me.uxButtonVolverOpciones.Name = "uxButtonVolverOpciones"
        Me.uxButtonVolverOpciones.Size = New System.Drawing.Size(135, 25)
        Me.uxButtonVolverOpciones.TabIndex = 1
        Me.uxButtonVolverOpciones.Tag = "Subir16"
        Me.uxButtonVolverOpciones.Text = "Volver"
        Me.uxButtonVolverOpciones.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.uxButtonVolverOpciones.UseVisualStyleBackColor = False
        '
        'uxLabelLugares
        '
        Me.uxLabelLugares.AutoSize = True
        Me.uxLabelLugares.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uxLabelLugares.ForeColor = System.Drawing.SystemColors.ControlText
        Me.uxLabelLugares.Location = New System.Drawing.Point(4, 30)
        Me.uxLabelLugares.Name = "uxLabelLugares"
        Me.uxLabelLugares.Size = New System.Drawing.Size(149, 13)
        Me.uxLabelLugares.TabIndex = 2
        Me.uxLabelLugares.Text = "Posibles lugares de descarga:"
        '
        'uxButtonPredeterminado
        '
        Me.uxButtonPredeterminado.BackColor = System.Drawing.Color.Transparent
        Me.uxButtonPredeterminado.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.uxButtonPredeterminado.FlatAppearance.BorderSize = 4
        Me.uxButtonPredeterminado.Location = New System.Drawing.Point(338, 256)
        Me.uxButtonPredeterminado.Name = "uxButtonPredeterminado"
        Me.uxButtonPredeterminado.Size = New System.Drawing.Size(190, 25)
        Me.uxButtonPredeterminado.TabIndex = 4
        Me.uxButtonPredeterminado.Tag = "CheckSi16"
        Me.uxButtonPredeterminado.Text = "Establecer como predeterminado"
        Me.uxButtonPredeterminado.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.uxButtonPredeterminado.UseVisualStyleBackColor = False
        '
        'uxCheckBoxRemoto
        '
        Me.uxCheckBoxRemoto.AutoSize = True
        Me.uxCheckBoxRemoto.Location = New System.Drawing.Point(48, 296)
        Me.uxCheckBoxRemoto.Name = "uxCheckBoxRemoto"
        Me.uxCheckBoxRemoto.Size = New System.Drawing.Size(270, 17)
        Me.uxCheckBoxRemoto.TabIndex = 6
        Me.uxCheckBoxRemoto.Text = "Este equipo actúa como servidor de acceso remoto"
        Me.uxCheckBoxRemoto.UseVisualStyleBackColor = True
        '
        'uxLabelOpciones
        '
        Me.uxLabelOpciones.AutoSize = True
        Me.uxLabelOpciones.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uxLabelOpciones.ForeColor = System.Drawing.SystemColors.ControlText
        Me.uxLabelOpciones.Location = New System.Drawing.Point(4, 5)
        Me.uxLabelOpciones.Name = "uxLabelOpciones"
        Me.uxLabelOpciones.Size = New System.Drawing.Size(66, 16)
        Me.uxLabelOpciones.TabIndex = 0
        Me.uxLabelOpciones.Text = "Opciones"
        '
        'uxDataGridViewRutasDescarga
        '
        Me.uxDataGridViewRutasDescarga.AllowUserToAddRows = False
        Me.uxDataGridViewRutasDescarga.AllowUserToDeleteRows = False
        Me.uxDataGridViewRutasDescarga.AllowUserToOrderColumns = True
        Me.uxDataGridViewRutasDescarga.AllowUserToResizeColumns = False
        Me.uxDataGridViewRutasDescarga.AllowUserToResizeRows = False
        Me.uxDataGridViewRutasDescarga.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxDataGridViewRutasDescarga.BackgroundColor = System.Drawing.Color.Azure
        Me.uxDataGridViewRutasDescarga.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.uxDataGridViewRutasDescarga.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        Me.uxDataGridViewRutasDescarga.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxDataGridViewRutasDescarga.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnRDIdRutaDescarga, Me.uxColumnRDNombre, Me.uxColumnRDTipo, Me.uxColumnRDTipoDesc, Me.uxColumnRDPrincipal, Me.uxColumnRDPrincipalDesc, Me.uxColumnRDServidor, Me.uxColumnRDCarpeta, Me.uxColumnRDDisponible, Me.uxColumnRDDisponibleDesc, Me.uxColumnRDPredeterminado, Me.uxColumnRDPredeterminadoDesc, Me.uxColumnDireccionHttp})
        Me.uxDataGridViewRutasDescarga.GridColor = System.Drawing.Color.CadetBlue
        Me.uxDataGridViewRutasDescarga.Location = New System.Drawing.Point(4, 46)
        Me.uxDataGridViewRutasDescarga.Name = "uxDataGridViewRutasDescarga"
        Me.uxDataGridViewRutasDescarga.ReadOnly = True
        Me.uxDataGridViewRutasDescarga.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        Me.uxDataGridViewRutasDescarga.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.uxDataGridViewRutasDescarga.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.uxDataGridViewRutasDescarga.ShowCellErrors = False
        Me.uxDataGridViewRutasDescarga.ShowEditingIcon = False
        Me.uxDataGridViewRutasDescarga.ShowRowErrors = False
        Me.uxDataGridViewRutasDescarga.Size = New System.Drawing.Size(524, 210)
        Me.uxDataGridViewRutasDescarga.TabIndex = 3
        '
        'uxColumnRDIdRutaDescarga
        '
        Me.uxColumnRDIdRutaDescarga.DataPropertyName = "IdRutaDescarga"
        Me.uxColumnRDIdRutaDescarga.HeaderText = "IdRutaDescarga"
        Me.uxColumnRDIdRutaDescarga.Name = "uxColumnRDIdRutaDescarga"
        Me.uxColumnRDIdRutaDescarga.ReadOnly = True
        Me.uxColumnRDIdRutaDescarga.Visible = False
        '
        'uxColumnRDNombre
        '
        Me.uxColumnRDNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnRDNombre.DataPropertyName = "Nombre"
        Me.uxColumnRDNombre.HeaderText = "Nombre"
        Me.uxColumnRDNombre.Name = "uxColumnRDNombre"
        Me.uxColumnRDNombre.ReadOnly = True
        '
        'uxColumnRDTipo
        '
        Me.uxColumnRDTipo.DataPropertyName = "Tipo"
        Me.uxColumnRDTipo.HeaderText = "Tipo"
        Me.uxColumnRDTipo.Name = "uxColumnRDTipo"
        Me.uxColumnRDTipo.ReadOnly = True
        Me.uxColumnRDTipo.Visible = False
        '
        'uxColumnRDTipoDesc
        '
        Me.uxColumnRDTipoDesc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnRDTipoDesc.DataPropertyName = "TipoDesc"
        Me.uxColumnRDTipoDesc.HeaderText = "Tipo"
        Me.uxColumnRDTipoDesc.Name = "uxColumnRDTipoDesc"
        Me.uxColumnRDTipoDesc.ReadOnly = True
        Me.uxColumnRDTipoDesc.Width = 60
        '
        'uxColumnRDPrincipal
        '
        Me.uxColumnRDPrincipal.DataPropertyName = "Principal"
        Me.uxColumnRDPrincipal.HeaderText = "Principal"
        Me.uxColumnRDPrincipal.Name = "uxColumnRDPrincipal"
        Me.uxColumnRDPrincipal.ReadOnly = True
        Me.uxColumnRDPrincipal.Visible = False
        '
        'uxColumnRDPrincipalDesc
        '
        Me.uxColumnRDPrincipalDesc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnRDPrincipalDesc.DataPropertyName = "PrincipalDesc"
        Me.uxColumnRDPrincipalDesc.HeaderText = "Principal"
        Me.uxColumnRDPrincipalDesc.Name = "uxColumnRDPrincipalDesc"
        Me.uxColumnRDPrincipalDesc.ReadOnly = True
        Me.uxColumnRDPrincipalDesc.Width = 60
        '
        'uxColumnRDServidor
        '
        Me.uxColumnRDServidor.DataPropertyName = "Servidor"
        Me.uxColumnRDServidor.HeaderText = "Servidor"
        Me.uxColumnRDServidor.Name = "uxColumnRDServidor"
        Me.uxColumnRDServidor.ReadOnly = True
        Me.uxColumnRDServidor.Visible = False
        '
        'uxColumnRDCarpeta
        '
        Me.uxColumnRDCarpeta.DataPropertyName = "Carpeta"
        Me.uxColumnRDCarpeta.HeaderText = "Carpeta"
        Me.uxColumnRDCarpeta.Name = "uxColumnRDCarpeta"
        Me.uxColumnRDCarpeta.ReadOnly = True
        Me.uxColumnRDCarpeta.Visible = False
        '
        'uxColumnRDDisponible
        '
        Me.uxColumnRDDisponible.DataPropertyName = "Disponible"
        Me.uxColumnRDDisponible.HeaderText = "Disponible"
        Me.uxColumnRDDisponible.Name = "uxColumnRDDisponible"
        Me.uxColumnRDDisponible.ReadOnly = True
        Me.uxColumnRDDisponible.Visible = False
        '
        'uxColumnRDDisponibleDesc
        '
        Me.uxColumnRDDisponibleDesc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnRDDisponibleDesc.DataPropertyName = "DisponibleDesc"
        Me.uxColumnRDDisponibleDesc.HeaderText = "Disponible"
        Me.uxColumnRDDisponibleDesc.Name = "uxColumnRDDisponibleDesc"
        Me.uxColumnRDDisponibleDesc.ReadOnly = True
        Me.uxColumnRDDisponibleDesc.Width = 60
        '
        'uxColumnRDPredeterminado
        '
        Me.uxColumnRDPredeterminado.DataPropertyName = "Predeterminado"
        Me.uxColumnRDPredeterminado.HeaderText = "Predeterminado"
        Me.uxColumnRDPredeterminado.Name = "uxColumnRDPredeterminado"
        Me.uxColumnRDPredeterminado.ReadOnly = True
        Me.uxColumnRDPredeterminado.Visible = False
        '
        'uxColumnRDPredeterminadoDesc
        '
        Me.uxColumnRDPredeterminadoDesc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnRDPredeterminadoDesc.DataPropertyName = "PredeterminadoDesc"
        Me.uxColumnRDPredeterminadoDesc.HeaderText = "Predeterminado"
        Me.uxColumnRDPredeterminadoDesc.Name = "uxColumnRDPredeterminadoDesc"
        Me.uxColumnRDPredeterminadoDesc.ReadOnly = True
        Me.uxColumnRDPredeterminadoDesc.Width = 85
        '
        'uxColumnDireccionHttp
        '
        Me.uxColumnDireccionHttp.DataPropertyName = "DireccionHttp"
        Me.uxColumnDireccionHttp.HeaderText = "DireccionHttp"
        Me.uxColumnDireccionHttp.Name = "uxColumnDireccionHttp"
        Me.uxColumnDireccionHttp.ReadOnly = True
        Me.uxColumnDireccionHttp.Visible = False
        '
        'uxPanelSimplificado
        '
        Me.uxPanelSimplificado.BackColor = System.Drawing.Color.LightSteelBlue
        Me.uxPanelSimplificado.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.uxPanelSimplificado.Controls.Add(Me.uxPictureBoxFinalizadoSimplificado)
        Me.uxPanelSimplificado.Controls.Add(Me.uxLabelBytesSimplificado)
        Me.uxPanelSimplificado.Controls.Add(Me.uxlblEstadoSimplificado)
        Me.uxPanelSimplificado.Controls.Add(Me.PictureBox1)
        Me.uxPanelSimplificado.Controls.Add(Me.uxbtnActualizar)
        Me.uxPanelSimplificado.Controls.Add(Me.uxLabelPorcentajeSimplificado)
        Me.uxPanelSimplificado.Controls.Add(Me.uxLabelFinalizadoSimplificado)
        Me.uxPanelSimplificado.Controls.Add(Me.uxbtnVerMasOpciones)
        Me.uxPanelSimplificado.Controls.Add(Me.uxLabelProgresoSimplificado)
        Me.uxPanelSimplificado.Controls.Add(Me.uxbtnSalir)
        Me.uxPanelSimplificado.Controls.Add(Me.uxProgressBarSimplificado)
        Me.uxPanelSimplificado.Location = New System.Drawing.Point(537, 325)
        Me.uxPanelSimplificado.Name = "uxPanelSimplificado"
        Me.uxPanelSimplificado.Size = New System.Drawing.Size(537, 327)
        Me.uxPanelSimplificado.TabIndex = 11
        '
        'uxPictureBoxFinalizadoSimplificado
        '
        Me.uxPictureBoxFinalizadoSimplificado.InitialImage = Nothing
        Me.uxPictureBoxFinalizadoSimplificado.Location = New System.Drawing.Point(300, 46)
        Me.uxPictureBoxFinalizadoSimplificado.Name = "uxPictureBoxFinalizadoSimplificado"
        Me.uxPictureBoxFinalizadoSimplificado.Size = New System.Drawing.Size(19, 17)
        Me.uxPictureBoxFinalizadoSimplificado.TabIndex = 10
        Me.uxPictureBoxFinalizadoSimplificado.TabStop = False
        Me.uxPictureBoxFinalizadoSimplificado.Visible = False
        '
        'uxLabelBytesSimplificado
        '
        Me.uxLabelBytesSimplificado.AutoSize = True
        Me.uxLabelBytesSimplificado.Location = New System.Drawing.Point(127, 47)
        Me.uxLabelBytesSimplificado.Name = "uxLabelBytesSimplificado"
        Me.uxLabelBytesSimplificado.Size = New System.Drawing.Size(132, 13)
        Me.uxLabelBytesSimplificado.TabIndex = 7
        Me.uxLabelBytesSimplificado.Text = "Completados 0 de 0 bytes"
        Me.uxLabelBytesSimplificado.Visible = False
        '
        'uxlblEstadoSimplificado
        '
        Me.uxlblEstadoSimplificado.Location = New System.Drawing.Point(286, 47)
        Me.uxlblEstadoSimplificado.Name = "uxlblEstadoSimplificado"
        Me.uxlblEstadoSimplificado.Size = New System.Drawing.Size(234, 13)
        Me.uxlblEstadoSimplificado.TabIndex = 12
        Me.uxlblEstadoSimplificado.Text = "Pulse actualizar para comenzar la actualización."
        Me.uxlblEstadoSimplificado.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(0, -1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(535, 40)
        Me.PictureBox1.TabIndex = 12
        Me.PictureBox1.TabStop = False
        '
        'uxbtnActualizar
        '
        Me.uxbtnActualizar.BackColor = System.Drawing.Color.Transparent
        Me.uxbtnActualizar.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.uxbtnActualizar.FlatAppearance.BorderSize = 4
        Me.uxbtnActualizar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.uxbtnActualizar.Location = New System.Drawing.Point(8, 96)
        Me.uxbtnActualizar.Name = "uxbtnActualizar"
        Me.uxbtnActualizar.Size = New System.Drawing.Size(71, 58)
        Me.uxbtnActualizar.TabIndex = 11
        Me.uxbtnActualizar.Tag = "Actualizar"
        Me.uxbtnActualizar.Text = "Actualizar"
        Me.uxbtnActualizar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.uxbtnActualizar.UseVisualStyleBackColor = False
        '
        'uxLabelPorcentajeSimplificado
        '
        Me.uxLabelPorcentajeSimplificado.Location = New System.Drawing.Point(63, 47)
        Me.uxLabelPorcentajeSimplificado.Name = "uxLabelPorcentajeSimplificado"
        Me.uxLabelPorcentajeSimplificado.Size = New System.Drawing.Size(39, 13)
        Me.uxLabelPorcentajeSimplificado.TabIndex = 4
        Me.uxLabelPorcentajeSimplificado.Text = "0 %"
        '
        'uxLabelFinalizadoSimplificado
        '
        Me.uxLabelFinalizadoSimplificado.AutoSize = True
        Me.uxLabelFinalizadoSimplificado.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uxLabelFinalizadoSimplificado.ForeColor = System.Drawing.Color.ForestGreen
        Me.uxLabelFinalizadoSimplificado.Location = New System.Drawing.Point(341, 48)
        Me.uxLabelFinalizadoSimplificado.Name = "uxLabelFinalizadoSimplificado"
        Me.uxLabelFinalizadoSimplificado.Size = New System.Drawing.Size(179, 13)
        Me.uxLabelFinalizadoSimplificado.TabIndex = 5
        Me.uxLabelFinalizadoSimplificado.Text = "La actualización ha terminado."
        Me.uxLabelFinalizadoSimplificado.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.uxLabelFinalizadoSimplificado.Visible = False
        '
        'uxbtnVerMasOpciones
        '
        Me.uxbtnVerMasOpciones.BackColor = System.Drawing.Color.Transparent
        Me.uxbtnVerMasOpciones.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.uxbtnVerMasOpciones.FlatAppearance.BorderSize = 4
        Me.uxbtnVerMasOpciones.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.uxbtnVerMasOpciones.Location = New System.Drawing.Point(440, 96)
        Me.uxbtnVerMasOpciones.Name = "uxbtnVerMasOpciones"
        Me.uxbtnVerMasOpciones.Size = New System.Drawing.Size(84, 26)
        Me.uxbtnVerMasOpciones.TabIndex = 8
        Me.uxbtnVerMasOpciones.Tag = "Ver16"
        Me.uxbtnVerMasOpciones.Text = "Opciones"
        Me.uxbtnVerMasOpciones.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.uxbtnVerMasOpciones.UseVisualStyleBackColor = False
        '
        'uxLabelProgresoSimplificado
        '
        Me.uxLabelProgresoSimplificado.AutoSize = True
        Me.uxLabelProgresoSimplificado.Location = New System.Drawing.Point(6, 47)
        Me.uxLabelProgresoSimplificado.Name = "uxLabelProgresoSimplificado"
        Me.uxLabelProgresoSimplificado.Size = New System.Drawing.Size(50, 13)
        Me.uxLabelProgresoSimplificado.TabIndex = 3
        Me.uxLabelProgresoSimplificado.Text = "Progreso"
        '
        'uxbtnSalir
        '
        Me.uxbtnSalir.BackColor = System.Drawing.Color.Transparent
        Me.uxbtnSalir.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.uxbtnSalir.FlatAppearance.BorderSize = 4
        Me.uxbtnSalir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.uxbtnSalir.Location = New System.Drawing.Point(440, 128)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(84, 26)
        Me.uxbtnSalir.TabIndex = 9
        Me.uxbtnSalir.Tag = "Salir16"
        Me.uxbtnSalir.Text = sCadenaSalir
        Me.uxbtnSalir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.uxbtnSalir.UseVisualStyleBackColor = False
        '
        'uxProgressBarSimplificado
        '
        Me.uxProgressBarSimplificado.BackColor = System.Drawing.Color.Honeydew
        Me.uxProgressBarSimplificado.Location = New System.Drawing.Point(8, 66)
        Me.uxProgressBarSimplificado.Name = "uxProgressBarSimplificado"
        Me.uxProgressBarSimplificado.Size = New System.Drawing.Size(514, 23)
        Me.uxProgressBarSimplificado.TabIndex = 6
        '
        'ActualizacionForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1074, 652)
        Me.ControlBox = False
        Me.Controls.Add(Me.uxPanelSimplificado)
        Me.Controls.Add(Me.uxPanelOpciones)
        Me.Controls.Add(Me.uxPanelComponentes)
        Me.Controls.Add(Me.uxPanelProgreso)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ActualizacionForm"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Actualizador"
        Me.uxPanelProgreso.ResumeLayout(False)
        Me.uxPanelProgreso.PerformLayout()
        CType(Me.uxPictureBoxFinalizado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxPanelPublicidad.ResumeLayout(False)
        CType(Me.uxPictureBoxPublicidad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxPanelComponentes.ResumeLayout(False)
        Me.uxPanelComponentes.PerformLayout()
        Me.uxGroupBoxAviso.ResumeLayout(False)
        Me.uxGroupBoxLeyenda.ResumeLayout(False)
        Me.uxGroupBoxLeyenda.PerformLayout()
        CType(Me.uxPictureBoxAlDia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxPictureBoxOpcional, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxPictureBoxObligatorio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxPanelOpciones.ResumeLayout(False)
        Me.uxPanelOpciones.PerformLayout()
        CType(Me.uxDataGridViewRutasDescarga, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxPanelSimplificado.ResumeLayout(False)
        Me.uxPanelSimplificado.PerformLayout()
        CType(Me.uxPictureBoxFinalizadoSimplificado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
