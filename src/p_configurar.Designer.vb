Partial Class p_configurar
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(p_configurar))
        Dim Label22 As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label9 As System.Windows.Forms.Label
        Dim EstadoLabel As System.Windows.Forms.Label
        Dim OrdenLabel As System.Windows.Forms.Label
        Dim ColorLabel As System.Windows.Forms.Label
        Dim NombreLabel As System.Windows.Forms.Label
        Dim VelocidadLabel As System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.ColorfondoDialog = New System.Windows.Forms.ColorDialog
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.btnCambiarConexion = New System.Windows.Forms.ToolStripDropDownButton
        Me.lbl_statusbar = New System.Windows.Forms.ToolStripStatusLabel
        Me.botAbrirLogs = New System.Windows.Forms.ToolStripSplitButton
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TicketPlantilla = New System.Windows.Forms.TextBox
        Me.TicketTextoPrueba = New System.Windows.Forms.TextBox
        Me.tickets_font = New System.Windows.Forms.Button
        Me.chkMostrarVideo = New System.Windows.Forms.CheckBox
        Me.mensajesWidth = New System.Windows.Forms.TrackBar
        Me.Label19 = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Diseño = New System.Windows.Forms.TabPage
        Me.Label11 = New System.Windows.Forms.Label
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.grpImagen1 = New System.Windows.Forms.GroupBox
        Me.imagen1Visible = New System.Windows.Forms.CheckBox
        Me.imagen1Boton = New System.Windows.Forms.Button
        Me.imagen1Image = New System.Windows.Forms.TextBox
        Me.imagen1EtiWidth = New System.Windows.Forms.Label
        Me.imagen1size = New System.Windows.Forms.TrackBar
        Me.grpImagen2 = New System.Windows.Forms.GroupBox
        Me.imagen2Visible = New System.Windows.Forms.CheckBox
        Me.Imagen2Boton = New System.Windows.Forms.Button
        Me.imagen2Image = New System.Windows.Forms.TextBox
        Me.imagen2EtiWidth = New System.Windows.Forms.Label
        Me.imagen2size = New System.Windows.Forms.TrackBar
        Me.grpImagen3 = New System.Windows.Forms.GroupBox
        Me.imagen3Visible = New System.Windows.Forms.CheckBox
        Me.Imagen3Boton = New System.Windows.Forms.Button
        Me.imagen3Image = New System.Windows.Forms.TextBox
        Me.imagen3EtiWidth = New System.Windows.Forms.Label
        Me.imagen3size = New System.Windows.Forms.TrackBar
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.imagen4Visible = New System.Windows.Forms.CheckBox
        Me.Imagen4Boton = New System.Windows.Forms.Button
        Me.imagen4Image = New System.Windows.Forms.TextBox
        Me.imagen4EtiWidth = New System.Windows.Forms.Label
        Me.imagen4size = New System.Windows.Forms.TrackBar
        Me.MostrarTicketsEjemplo = New System.Windows.Forms.CheckBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.MensajesVerValor = New System.Windows.Forms.Label
        Me.MensajesHorValor = New System.Windows.Forms.Label
        Me.mensajesHeight = New System.Windows.Forms.TrackBar
        Me.fondo = New System.Windows.Forms.TextBox
        Me.btnColorFondo = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.TicketsVerValor = New System.Windows.Forms.Label
        Me.TicketsHorValor = New System.Windows.Forms.Label
        Me.ticketsHeight = New System.Windows.Forms.TrackBar
        Me.ticketsWidth = New System.Windows.Forms.TrackBar
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.VideoVerValor = New System.Windows.Forms.Label
        Me.VideoHorValor = New System.Windows.Forms.Label
        Me.VideosHeight = New System.Windows.Forms.TrackBar
        Me.VideosWidth = New System.Windows.Forms.TrackBar
        Me.Label18 = New System.Windows.Forms.Label
        Me.Tickets = New System.Windows.Forms.TabPage
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.TicketsBorde = New System.Windows.Forms.CheckBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TicketsSeparador = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblFuenteTickets = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.TicketsLeerlostickets = New System.Windows.Forms.CheckBox
        Me.grpLectura = New System.Windows.Forms.GroupBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.btnPrueba = New System.Windows.Forms.Button
        Me.TicketVelocidad = New System.Windows.Forms.TrackBar
        Me.TicketVolumen = New System.Windows.Forms.TrackBar
        Me.Label7 = New System.Windows.Forms.Label
        Me.TicketVoces = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.Mensajes = New System.Windows.Forms.TabPage
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.chkMostrarMensajes = New System.Windows.Forms.CheckBox
        Me.lblFuenteMensajes = New System.Windows.Forms.Label
        Me.mensajes_font = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.velocidadMensajes = New System.Windows.Forms.TrackBar
        Me.MensajesDataGridView = New System.Windows.Forms.DataGridView
        Me.IdDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OrdenDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NombreDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TextoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColorDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EstadoDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.MensajesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Ds_config = New FilaVirtual_videos.ds_config
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.MensajesBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.MensajesBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton
        Me.btn_color = New System.Windows.Forms.Button
        Me.NombreTextBox = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextoTextBox = New System.Windows.Forms.TextBox
        Me.OrdenTextBox = New System.Windows.Forms.TextBox
        Me.ColorTextBox = New System.Windows.Forms.TextBox
        Me.EstadoCheckBox = New System.Windows.Forms.CheckBox
        Me.Videos = New System.Windows.Forms.TabPage
        Me.ModoPantallaTV = New System.Windows.Forms.RadioButton
        Me.ModoPantallaVideo = New System.Windows.Forms.RadioButton
        Me.TabPantalla = New System.Windows.Forms.TabControl
        Me.tabVideo = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtExtensionesVideo = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.volumen = New System.Windows.Forms.TrackBar
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.list_pantallas = New System.Windows.Forms.ComboBox
        Me.txt_pantalla = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.btnCarpetaVideos = New System.Windows.Forms.Button
        Me.Label15 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.tabTV = New System.Windows.Forms.TabPage
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label33 = New System.Windows.Forms.Label
        Me.btnConfigPredet = New System.Windows.Forms.Button
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.btnStopTV = New System.Windows.Forms.PictureBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.TvCanal = New System.Windows.Forms.NumericUpDown
        Me.btnPlayTV = New System.Windows.Forms.PictureBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.btnDetectarTV = New System.Windows.Forms.Button
        Me.cboFrameSizes = New System.Windows.Forms.ComboBox
        Me.cboVideoDevices = New System.Windows.Forms.ComboBox
        Me.cboVideoSources = New System.Windows.Forms.ComboBox
        Me.cboFrameRates = New System.Windows.Forms.ComboBox
        Me.cboInputType = New System.Windows.Forms.ComboBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.chkMostrarTV = New System.Windows.Forms.CheckBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.MensajesTableAdapter = New FilaVirtual_videos.ds_configTableAdapters.mensajesTableAdapter
        Me.TableAdapterManager = New FilaVirtual_videos.ds_configTableAdapters.TableAdapterManager
        Label22 = New System.Windows.Forms.Label
        Label8 = New System.Windows.Forms.Label
        Label9 = New System.Windows.Forms.Label
        EstadoLabel = New System.Windows.Forms.Label
        OrdenLabel = New System.Windows.Forms.Label
        ColorLabel = New System.Windows.Forms.Label
        NombreLabel = New System.Windows.Forms.Label
        VelocidadLabel = New System.Windows.Forms.Label
        Me.StatusStrip1.SuspendLayout()
        CType(Me.mensajesWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Diseño.SuspendLayout()
        Me.FlowLayoutPanel3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.grpImagen1.SuspendLayout()
        CType(Me.imagen1size, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpImagen2.SuspendLayout()
        CType(Me.imagen2size, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpImagen3.SuspendLayout()
        CType(Me.imagen3size, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        CType(Me.imagen4size, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        CType(Me.mensajesHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.ticketsHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ticketsWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.VideosHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VideosWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tickets.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.grpLectura.SuspendLayout()
        CType(Me.TicketVelocidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TicketVolumen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Mensajes.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.velocidadMensajes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MensajesDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MensajesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ds_config, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        CType(Me.MensajesBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MensajesBindingNavigator.SuspendLayout()
        Me.Videos.SuspendLayout()
        Me.TabPantalla.SuspendLayout()
        Me.tabVideo.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.volumen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.tabTV.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        CType(Me.btnStopTV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TvCanal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPlayTV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label22
        '
        Label22.AutoSize = True
        Label22.Location = New System.Drawing.Point(18, 33)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(78, 13)
        Label22.TabIndex = 99
        Label22.Text = "Color del fondo"
        '
        'Label8
        '
        Label8.AutoSize = True
        Label8.Location = New System.Drawing.Point(14, 178)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(48, 13)
        Label8.TabIndex = 75
        Label8.Text = "Volumen"
        '
        'Label9
        '
        Label9.AutoSize = True
        Label9.Location = New System.Drawing.Point(144, 178)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(104, 13)
        Label9.TabIndex = 77
        Label9.Text = "Velocidad de lectura" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'EstadoLabel
        '
        EstadoLabel.AutoSize = True
        EstadoLabel.Location = New System.Drawing.Point(330, 47)
        EstadoLabel.Name = "EstadoLabel"
        EstadoLabel.Size = New System.Drawing.Size(54, 13)
        EstadoLabel.TabIndex = 53
        EstadoLabel.Text = "Habilitado"
        '
        'OrdenLabel
        '
        OrdenLabel.AutoSize = True
        OrdenLabel.Location = New System.Drawing.Point(291, 103)
        OrdenLabel.Name = "OrdenLabel"
        OrdenLabel.Size = New System.Drawing.Size(36, 13)
        OrdenLabel.TabIndex = 55
        OrdenLabel.Text = "Orden"
        '
        'ColorLabel
        '
        ColorLabel.AutoSize = True
        ColorLabel.Location = New System.Drawing.Point(31, 103)
        ColorLabel.Name = "ColorLabel"
        ColorLabel.Size = New System.Drawing.Size(74, 13)
        ColorLabel.TabIndex = 51
        ColorLabel.Text = "Color del texto"
        '
        'NombreLabel
        '
        NombreLabel.AutoSize = True
        NombreLabel.Location = New System.Drawing.Point(2, 47)
        NombreLabel.Name = "NombreLabel"
        NombreLabel.Size = New System.Drawing.Size(103, 13)
        NombreLabel.TabIndex = 48
        NombreLabel.Text = "Nombre del mensaje"
        '
        'VelocidadLabel
        '
        VelocidadLabel.AutoSize = True
        VelocidadLabel.Location = New System.Drawing.Point(4, 23)
        VelocidadLabel.Name = "VelocidadLabel"
        VelocidadLabel.Size = New System.Drawing.Size(54, 13)
        VelocidadLabel.TabIndex = 57
        VelocidadLabel.Text = "Velocidad"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 315)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(0, 13)
        Me.Label3.TabIndex = 26
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCambiarConexion, Me.lbl_statusbar, Me.botAbrirLogs})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 478)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(643, 22)
        Me.StatusStrip1.TabIndex = 47
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'btnCambiarConexion
        '
        Me.btnCambiarConexion.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCambiarConexion.Image = My.Resources.Resources.database_gear
        Me.btnCambiarConexion.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCambiarConexion.Name = "btnCambiarConexion"
        Me.btnCambiarConexion.Size = New System.Drawing.Size(29, 20)
        Me.btnCambiarConexion.Text = "Cambiar conexion"
        '
        'lbl_statusbar
        '
        Me.lbl_statusbar.Name = "lbl_statusbar"
        Me.lbl_statusbar.Size = New System.Drawing.Size(0, 17)
        '
        'botAbrirLogs
        '
        Me.botAbrirLogs.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.botAbrirLogs.Image = My.Resources.Resources._error
        Me.botAbrirLogs.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.botAbrirLogs.Name = "botAbrirLogs"
        Me.botAbrirLogs.Size = New System.Drawing.Size(32, 20)
        Me.botAbrirLogs.Text = "Abrir carpeta de logs"
        '
        'TicketPlantilla
        '
        Me.TicketPlantilla.Location = New System.Drawing.Point(53, 63)
        Me.TicketPlantilla.Name = "TicketPlantilla"
        Me.TicketPlantilla.Size = New System.Drawing.Size(240, 20)
        Me.TicketPlantilla.TabIndex = 3
        Me.TicketPlantilla.Text = ",ticket, <ticket>, pasar a <puesto>"
        Me.ToolTip1.SetToolTip(Me.TicketPlantilla, "tokens obligatorios: <ticket> <servicio>")
        '
        'TicketTextoPrueba
        '
        Me.TicketTextoPrueba.Location = New System.Drawing.Point(53, 142)
        Me.TicketTextoPrueba.Name = "TicketTextoPrueba"
        Me.TicketTextoPrueba.Size = New System.Drawing.Size(240, 20)
        Me.TicketTextoPrueba.TabIndex = 83
        Me.TicketTextoPrueba.Text = ",ticket, C,A, 3, pasar a escritorio, 2"
        Me.ToolTip1.SetToolTip(Me.TicketTextoPrueba, "tokens obligatorios: <ticket> <servicio>")
        '
        'tickets_font
        '
        Me.tickets_font.Font = New System.Drawing.Font("Microsoft Sans Serif", 35.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tickets_font.Image = My.Resources.Resources.font
        Me.tickets_font.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.tickets_font.Location = New System.Drawing.Point(53, 33)
        Me.tickets_font.Name = "tickets_font"
        Me.tickets_font.Size = New System.Drawing.Size(26, 26)
        Me.tickets_font.TabIndex = 67
        Me.ToolTip1.SetToolTip(Me.tickets_font, "Abrir ventana para seleccionar fuente")
        Me.tickets_font.UseVisualStyleBackColor = True
        '
        'chkMostrarVideo
        '
        Me.chkMostrarVideo.AutoSize = True
        Me.chkMostrarVideo.Checked = True
        Me.chkMostrarVideo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMostrarVideo.Location = New System.Drawing.Point(45, -1)
        Me.chkMostrarVideo.Name = "chkMostrarVideo"
        Me.chkMostrarVideo.Size = New System.Drawing.Size(61, 17)
        Me.chkMostrarVideo.TabIndex = 72
        Me.chkMostrarVideo.Text = "Mostrar"
        Me.ToolTip1.SetToolTip(Me.chkMostrarVideo, "Usar esta opcion para mostrar video desde otra fuente")
        Me.chkMostrarVideo.UseVisualStyleBackColor = True
        '
        'mensajesWidth
        '
        Me.mensajesWidth.BackColor = System.Drawing.Color.White
        Me.mensajesWidth.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "mensajesWidth", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.mensajesWidth.Location = New System.Drawing.Point(4, 19)
        Me.mensajesWidth.Maximum = 100
        Me.mensajesWidth.Name = "mensajesWidth"
        Me.mensajesWidth.Size = New System.Drawing.Size(109, 45)
        Me.mensajesWidth.TabIndex = 80
        Me.mensajesWidth.TickFrequency = 5
        Me.ToolTip1.SetToolTip(Me.mensajesWidth, "{1}")
        Me.mensajesWidth.Value = My.MySettings.Default.mensajesWidth
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Blue
        Me.Label19.Location = New System.Drawing.Point(360, 4)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(192, 13)
        Me.Label19.TabIndex = 91
        Me.Label19.Text = "F2 o doble clic para cambiar de pantalla"
        '
        'OpenFileDialog1
        '
        '
        'Diseño
        '
        Me.Diseño.Controls.Add(Me.Label11)
        Me.Diseño.Controls.Add(Me.FlowLayoutPanel3)
        Me.Diseño.Controls.Add(Me.FlowLayoutPanel1)
        Me.Diseño.Controls.Add(Me.MostrarTicketsEjemplo)
        Me.Diseño.Controls.Add(Me.GroupBox7)
        Me.Diseño.Controls.Add(Label22)
        Me.Diseño.Controls.Add(Me.fondo)
        Me.Diseño.Controls.Add(Me.btnColorFondo)
        Me.Diseño.Controls.Add(Me.GroupBox6)
        Me.Diseño.Controls.Add(Me.GroupBox4)
        Me.Diseño.Controls.Add(Me.Label18)
        Me.Diseño.Location = New System.Drawing.Point(4, 22)
        Me.Diseño.Name = "Diseño"
        Me.Diseño.Padding = New System.Windows.Forms.Padding(3)
        Me.Diseño.Size = New System.Drawing.Size(635, 452)
        Me.Diseño.TabIndex = 4
        Me.Diseño.Text = "Diseño"
        Me.Diseño.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label11.Location = New System.Drawing.Point(392, 177)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(235, 13)
        Me.Label11.TabIndex = 101
        Me.Label11.Text = "Doble clic en la imagen para cargar un prediseño"
        '
        'FlowLayoutPanel3
        '
        Me.FlowLayoutPanel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel3.AutoScroll = True
        Me.FlowLayoutPanel3.Controls.Add(Me.PictureBox1)
        Me.FlowLayoutPanel3.Controls.Add(Me.PictureBox2)
        Me.FlowLayoutPanel3.Controls.Add(Me.PictureBox3)
        Me.FlowLayoutPanel3.Controls.Add(Me.PictureBox4)
        Me.FlowLayoutPanel3.Controls.Add(Me.PictureBox5)
        Me.FlowLayoutPanel3.Controls.Add(Me.PictureBox6)
        Me.FlowLayoutPanel3.Controls.Add(Me.PictureBox7)
        Me.FlowLayoutPanel3.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel3.Location = New System.Drawing.Point(3, 193)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(629, 143)
        Me.FlowLayoutPanel3.TabIndex = 106
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(129, 111)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 77
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(138, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(129, 111)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 78
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox3.Image = My.Resources.Resources.layout3
        Me.PictureBox3.Location = New System.Drawing.Point(273, 3)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(129, 111)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 91
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(408, 3)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(129, 111)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 92
        Me.PictureBox4.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(543, 3)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(153, 111)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 93
        Me.PictureBox5.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(702, 3)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(153, 111)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 94
        Me.PictureBox6.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(861, 3)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(153, 111)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 96
        Me.PictureBox7.TabStop = False
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel1.AutoScroll = True
        Me.FlowLayoutPanel1.Controls.Add(Me.grpImagen1)
        Me.FlowLayoutPanel1.Controls.Add(Me.grpImagen2)
        Me.FlowLayoutPanel1.Controls.Add(Me.grpImagen3)
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox12)
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(3, 336)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(629, 113)
        Me.FlowLayoutPanel1.TabIndex = 105
        '
        'grpImagen1
        '
        Me.grpImagen1.Controls.Add(Me.imagen1Visible)
        Me.grpImagen1.Controls.Add(Me.imagen1Boton)
        Me.grpImagen1.Controls.Add(Me.imagen1Image)
        Me.grpImagen1.Controls.Add(Me.imagen1EtiWidth)
        Me.grpImagen1.Controls.Add(Me.imagen1size)
        Me.grpImagen1.Location = New System.Drawing.Point(3, 3)
        Me.grpImagen1.Name = "grpImagen1"
        Me.grpImagen1.Size = New System.Drawing.Size(174, 82)
        Me.grpImagen1.TabIndex = 86
        Me.grpImagen1.TabStop = False
        Me.grpImagen1.Text = "Imagen 1"
        '
        'imagen1Visible
        '
        Me.imagen1Visible.AutoSize = True
        Me.imagen1Visible.Checked = My.MySettings.Default.imagen1Visible
        Me.imagen1Visible.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "imagen1Visible", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.imagen1Visible.Location = New System.Drawing.Point(6, 16)
        Me.imagen1Visible.Name = "imagen1Visible"
        Me.imagen1Visible.Size = New System.Drawing.Size(56, 17)
        Me.imagen1Visible.TabIndex = 88
        Me.imagen1Visible.Text = "Visible"
        Me.imagen1Visible.UseVisualStyleBackColor = True
        '
        'imagen1Boton
        '
        Me.imagen1Boton.Image = My.Resources.Resources.image
        Me.imagen1Boton.Location = New System.Drawing.Point(4, 50)
        Me.imagen1Boton.Name = "imagen1Boton"
        Me.imagen1Boton.Size = New System.Drawing.Size(26, 25)
        Me.imagen1Boton.TabIndex = 87
        Me.imagen1Boton.UseVisualStyleBackColor = True
        '
        'imagen1Image
        '
        Me.imagen1Image.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "imagen1Image", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.imagen1Image.Location = New System.Drawing.Point(34, 51)
        Me.imagen1Image.Multiline = True
        Me.imagen1Image.Name = "imagen1Image"
        Me.imagen1Image.Size = New System.Drawing.Size(128, 24)
        Me.imagen1Image.TabIndex = 86
        Me.imagen1Image.Text = My.MySettings.Default.imagen1Image
        '
        'imagen1EtiWidth
        '
        Me.imagen1EtiWidth.AutoSize = True
        Me.imagen1EtiWidth.Location = New System.Drawing.Point(81, 12)
        Me.imagen1EtiWidth.Name = "imagen1EtiWidth"
        Me.imagen1EtiWidth.Size = New System.Drawing.Size(46, 13)
        Me.imagen1EtiWidth.TabIndex = 76
        Me.imagen1EtiWidth.Text = "Tamaño"
        '
        'imagen1size
        '
        Me.imagen1size.BackColor = System.Drawing.Color.White
        Me.imagen1size.Location = New System.Drawing.Point(58, 27)
        Me.imagen1size.Maximum = 100
        Me.imagen1size.Name = "imagen1size"
        Me.imagen1size.Size = New System.Drawing.Size(104, 45)
        Me.imagen1size.TabIndex = 91
        Me.imagen1size.TickFrequency = 5
        '
        'grpImagen2
        '
        Me.grpImagen2.Controls.Add(Me.imagen2Visible)
        Me.grpImagen2.Controls.Add(Me.Imagen2Boton)
        Me.grpImagen2.Controls.Add(Me.imagen2Image)
        Me.grpImagen2.Controls.Add(Me.imagen2EtiWidth)
        Me.grpImagen2.Controls.Add(Me.imagen2size)
        Me.grpImagen2.Location = New System.Drawing.Point(183, 3)
        Me.grpImagen2.Name = "grpImagen2"
        Me.grpImagen2.Size = New System.Drawing.Size(171, 79)
        Me.grpImagen2.TabIndex = 89
        Me.grpImagen2.TabStop = False
        Me.grpImagen2.Text = "Imagen 2"
        '
        'imagen2Visible
        '
        Me.imagen2Visible.AutoSize = True
        Me.imagen2Visible.Checked = My.MySettings.Default.imagen2Visible
        Me.imagen2Visible.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "imagen2Visible", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.imagen2Visible.Location = New System.Drawing.Point(4, 18)
        Me.imagen2Visible.Name = "imagen2Visible"
        Me.imagen2Visible.Size = New System.Drawing.Size(56, 17)
        Me.imagen2Visible.TabIndex = 88
        Me.imagen2Visible.Text = "Visible"
        Me.imagen2Visible.UseVisualStyleBackColor = True
        '
        'Imagen2Boton
        '
        Me.Imagen2Boton.Image = My.Resources.Resources.image
        Me.Imagen2Boton.Location = New System.Drawing.Point(4, 50)
        Me.Imagen2Boton.Name = "Imagen2Boton"
        Me.Imagen2Boton.Size = New System.Drawing.Size(26, 25)
        Me.Imagen2Boton.TabIndex = 87
        Me.Imagen2Boton.UseVisualStyleBackColor = True
        '
        'imagen2Image
        '
        Me.imagen2Image.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "imagen2Image", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.imagen2Image.Location = New System.Drawing.Point(34, 51)
        Me.imagen2Image.Multiline = True
        Me.imagen2Image.Name = "imagen2Image"
        Me.imagen2Image.Size = New System.Drawing.Size(130, 22)
        Me.imagen2Image.TabIndex = 86
        Me.imagen2Image.Text = My.MySettings.Default.imagen2Image
        '
        'imagen2EtiWidth
        '
        Me.imagen2EtiWidth.AutoSize = True
        Me.imagen2EtiWidth.Location = New System.Drawing.Point(82, 12)
        Me.imagen2EtiWidth.Name = "imagen2EtiWidth"
        Me.imagen2EtiWidth.Size = New System.Drawing.Size(46, 13)
        Me.imagen2EtiWidth.TabIndex = 76
        Me.imagen2EtiWidth.Text = "Tamaño"
        '
        'imagen2size
        '
        Me.imagen2size.BackColor = System.Drawing.Color.White
        Me.imagen2size.Location = New System.Drawing.Point(60, 27)
        Me.imagen2size.Maximum = 100
        Me.imagen2size.Name = "imagen2size"
        Me.imagen2size.Size = New System.Drawing.Size(104, 45)
        Me.imagen2size.TabIndex = 93
        Me.imagen2size.TickFrequency = 5
        '
        'grpImagen3
        '
        Me.grpImagen3.Controls.Add(Me.imagen3Visible)
        Me.grpImagen3.Controls.Add(Me.Imagen3Boton)
        Me.grpImagen3.Controls.Add(Me.imagen3Image)
        Me.grpImagen3.Controls.Add(Me.imagen3EtiWidth)
        Me.grpImagen3.Controls.Add(Me.imagen3size)
        Me.grpImagen3.Location = New System.Drawing.Point(360, 3)
        Me.grpImagen3.Name = "grpImagen3"
        Me.grpImagen3.Size = New System.Drawing.Size(177, 79)
        Me.grpImagen3.TabIndex = 90
        Me.grpImagen3.TabStop = False
        Me.grpImagen3.Text = "Imagen 3"
        '
        'imagen3Visible
        '
        Me.imagen3Visible.AutoSize = True
        Me.imagen3Visible.Checked = My.MySettings.Default.imagen3Visible
        Me.imagen3Visible.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "imagen3Visible", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.imagen3Visible.Location = New System.Drawing.Point(4, 15)
        Me.imagen3Visible.Name = "imagen3Visible"
        Me.imagen3Visible.Size = New System.Drawing.Size(56, 17)
        Me.imagen3Visible.TabIndex = 88
        Me.imagen3Visible.Text = "Visible"
        Me.imagen3Visible.UseVisualStyleBackColor = True
        '
        'Imagen3Boton
        '
        Me.Imagen3Boton.Image = My.Resources.Resources.image
        Me.Imagen3Boton.Location = New System.Drawing.Point(4, 50)
        Me.Imagen3Boton.Name = "Imagen3Boton"
        Me.Imagen3Boton.Size = New System.Drawing.Size(26, 25)
        Me.Imagen3Boton.TabIndex = 87
        Me.Imagen3Boton.UseVisualStyleBackColor = True
        '
        'imagen3Image
        '
        Me.imagen3Image.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "imagen3Image", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.imagen3Image.Location = New System.Drawing.Point(34, 51)
        Me.imagen3Image.Multiline = True
        Me.imagen3Image.Name = "imagen3Image"
        Me.imagen3Image.Size = New System.Drawing.Size(134, 25)
        Me.imagen3Image.TabIndex = 86
        Me.imagen3Image.Text = My.MySettings.Default.imagen3Image
        '
        'imagen3EtiWidth
        '
        Me.imagen3EtiWidth.AutoSize = True
        Me.imagen3EtiWidth.Location = New System.Drawing.Point(86, 12)
        Me.imagen3EtiWidth.Name = "imagen3EtiWidth"
        Me.imagen3EtiWidth.Size = New System.Drawing.Size(46, 13)
        Me.imagen3EtiWidth.TabIndex = 76
        Me.imagen3EtiWidth.Text = "Tamaño"
        '
        'imagen3size
        '
        Me.imagen3size.BackColor = System.Drawing.Color.White
        Me.imagen3size.Location = New System.Drawing.Point(64, 27)
        Me.imagen3size.Maximum = 100
        Me.imagen3size.Name = "imagen3size"
        Me.imagen3size.Size = New System.Drawing.Size(104, 45)
        Me.imagen3size.TabIndex = 95
        Me.imagen3size.TickFrequency = 5
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.imagen4Visible)
        Me.GroupBox12.Controls.Add(Me.Imagen4Boton)
        Me.GroupBox12.Controls.Add(Me.imagen4Image)
        Me.GroupBox12.Controls.Add(Me.imagen4EtiWidth)
        Me.GroupBox12.Controls.Add(Me.imagen4size)
        Me.GroupBox12.Location = New System.Drawing.Point(543, 3)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(182, 79)
        Me.GroupBox12.TabIndex = 91
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Imagen 4"
        '
        'imagen4Visible
        '
        Me.imagen4Visible.AutoSize = True
        Me.imagen4Visible.Checked = My.MySettings.Default.imagen4Visible
        Me.imagen4Visible.CheckState = System.Windows.Forms.CheckState.Checked
        Me.imagen4Visible.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "imagen4Visible", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.imagen4Visible.Location = New System.Drawing.Point(7, 20)
        Me.imagen4Visible.Name = "imagen4Visible"
        Me.imagen4Visible.Size = New System.Drawing.Size(56, 17)
        Me.imagen4Visible.TabIndex = 88
        Me.imagen4Visible.Text = "Visible"
        Me.imagen4Visible.UseVisualStyleBackColor = True
        '
        'Imagen4Boton
        '
        Me.Imagen4Boton.Image = My.Resources.Resources.image
        Me.Imagen4Boton.Location = New System.Drawing.Point(4, 50)
        Me.Imagen4Boton.Name = "Imagen4Boton"
        Me.Imagen4Boton.Size = New System.Drawing.Size(26, 25)
        Me.Imagen4Boton.TabIndex = 87
        Me.Imagen4Boton.UseVisualStyleBackColor = True
        '
        'imagen4Image
        '
        Me.imagen4Image.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "imagen4Image", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.imagen4Image.Location = New System.Drawing.Point(34, 51)
        Me.imagen4Image.Multiline = True
        Me.imagen4Image.Name = "imagen4Image"
        Me.imagen4Image.Size = New System.Drawing.Size(144, 25)
        Me.imagen4Image.TabIndex = 86
        Me.imagen4Image.Text = My.MySettings.Default.imagen4Image
        '
        'imagen4EtiWidth
        '
        Me.imagen4EtiWidth.AutoSize = True
        Me.imagen4EtiWidth.Location = New System.Drawing.Point(83, 12)
        Me.imagen4EtiWidth.Name = "imagen4EtiWidth"
        Me.imagen4EtiWidth.Size = New System.Drawing.Size(46, 13)
        Me.imagen4EtiWidth.TabIndex = 76
        Me.imagen4EtiWidth.Text = "Tamaño"
        '
        'imagen4size
        '
        Me.imagen4size.BackColor = System.Drawing.Color.White
        Me.imagen4size.Location = New System.Drawing.Point(69, 28)
        Me.imagen4size.Maximum = 100
        Me.imagen4size.Name = "imagen4size"
        Me.imagen4size.Size = New System.Drawing.Size(104, 45)
        Me.imagen4size.TabIndex = 97
        Me.imagen4size.TickFrequency = 5
        '
        'MostrarTicketsEjemplo
        '
        Me.MostrarTicketsEjemplo.AutoSize = True
        Me.MostrarTicketsEjemplo.Location = New System.Drawing.Point(194, 10)
        Me.MostrarTicketsEjemplo.Name = "MostrarTicketsEjemplo"
        Me.MostrarTicketsEjemplo.Size = New System.Drawing.Size(149, 17)
        Me.MostrarTicketsEjemplo.TabIndex = 102
        Me.MostrarTicketsEjemplo.Text = "Mostrar tickets de ejemplo"
        Me.MostrarTicketsEjemplo.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.MensajesVerValor)
        Me.GroupBox7.Controls.Add(Me.MensajesHorValor)
        Me.GroupBox7.Controls.Add(Me.mensajesHeight)
        Me.GroupBox7.Controls.Add(Me.mensajesWidth)
        Me.GroupBox7.Location = New System.Drawing.Point(16, 60)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(118, 101)
        Me.GroupBox7.TabIndex = 96
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Mensajes"
        '
        'MensajesVerValor
        '
        Me.MensajesVerValor.AutoSize = True
        Me.MensajesVerValor.Location = New System.Drawing.Point(9, 46)
        Me.MensajesVerValor.Name = "MensajesVerValor"
        Me.MensajesVerValor.Size = New System.Drawing.Size(42, 13)
        Me.MensajesVerValor.TabIndex = 83
        Me.MensajesVerValor.Text = "Vertical"
        '
        'MensajesHorValor
        '
        Me.MensajesHorValor.AutoSize = True
        Me.MensajesHorValor.Location = New System.Drawing.Point(7, 14)
        Me.MensajesHorValor.Name = "MensajesHorValor"
        Me.MensajesHorValor.Size = New System.Drawing.Size(54, 13)
        Me.MensajesHorValor.TabIndex = 81
        Me.MensajesHorValor.Text = "Horizontal"
        '
        'mensajesHeight
        '
        Me.mensajesHeight.BackColor = System.Drawing.Color.White
        Me.mensajesHeight.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "mensajesHeight", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.mensajesHeight.Location = New System.Drawing.Point(3, 52)
        Me.mensajesHeight.Maximum = 100
        Me.mensajesHeight.Name = "mensajesHeight"
        Me.mensajesHeight.Size = New System.Drawing.Size(109, 45)
        Me.mensajesHeight.TabIndex = 82
        Me.mensajesHeight.TickFrequency = 5
        Me.mensajesHeight.Value = My.MySettings.Default.mensajesHeight
        '
        'fondo
        '
        Me.fondo.Enabled = False
        Me.fondo.Location = New System.Drawing.Point(99, 30)
        Me.fondo.Name = "fondo"
        Me.fondo.Size = New System.Drawing.Size(115, 20)
        Me.fondo.TabIndex = 100
        '
        'btnColorFondo
        '
        Me.btnColorFondo.Image = My.Resources.Resources.color_wheel
        Me.btnColorFondo.Location = New System.Drawing.Point(219, 27)
        Me.btnColorFondo.Name = "btnColorFondo"
        Me.btnColorFondo.Size = New System.Drawing.Size(27, 27)
        Me.btnColorFondo.TabIndex = 98
        Me.btnColorFondo.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TicketsVerValor)
        Me.GroupBox6.Controls.Add(Me.TicketsHorValor)
        Me.GroupBox6.Controls.Add(Me.ticketsHeight)
        Me.GroupBox6.Controls.Add(Me.ticketsWidth)
        Me.GroupBox6.Location = New System.Drawing.Point(259, 58)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(122, 104)
        Me.GroupBox6.TabIndex = 97
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Tickets"
        '
        'TicketsVerValor
        '
        Me.TicketsVerValor.AutoSize = True
        Me.TicketsVerValor.Location = New System.Drawing.Point(6, 45)
        Me.TicketsVerValor.Name = "TicketsVerValor"
        Me.TicketsVerValor.Size = New System.Drawing.Size(42, 13)
        Me.TicketsVerValor.TabIndex = 85
        Me.TicketsVerValor.Text = "Vertical"
        '
        'TicketsHorValor
        '
        Me.TicketsHorValor.AutoSize = True
        Me.TicketsHorValor.Location = New System.Drawing.Point(8, 15)
        Me.TicketsHorValor.Name = "TicketsHorValor"
        Me.TicketsHorValor.Size = New System.Drawing.Size(54, 13)
        Me.TicketsHorValor.TabIndex = 76
        Me.TicketsHorValor.Text = "Horizontal"
        '
        'ticketsHeight
        '
        Me.ticketsHeight.BackColor = System.Drawing.Color.White
        Me.ticketsHeight.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "ticketsHeight", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ticketsHeight.Location = New System.Drawing.Point(3, 53)
        Me.ticketsHeight.Maximum = 100
        Me.ticketsHeight.Name = "ticketsHeight"
        Me.ticketsHeight.Size = New System.Drawing.Size(109, 45)
        Me.ticketsHeight.TabIndex = 84
        Me.ticketsHeight.TickFrequency = 5
        Me.ticketsHeight.Value = My.MySettings.Default.ticketsHeight
        '
        'ticketsWidth
        '
        Me.ticketsWidth.BackColor = System.Drawing.Color.White
        Me.ticketsWidth.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "ticketsWidth", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ticketsWidth.LargeChange = 10
        Me.ticketsWidth.Location = New System.Drawing.Point(3, 22)
        Me.ticketsWidth.Maximum = 100
        Me.ticketsWidth.Name = "ticketsWidth"
        Me.ticketsWidth.Size = New System.Drawing.Size(112, 45)
        Me.ticketsWidth.TabIndex = 75
        Me.ticketsWidth.TickFrequency = 5
        Me.ticketsWidth.Value = My.MySettings.Default.ticketsWidth
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.VideoVerValor)
        Me.GroupBox4.Controls.Add(Me.VideoHorValor)
        Me.GroupBox4.Controls.Add(Me.VideosHeight)
        Me.GroupBox4.Controls.Add(Me.VideosWidth)
        Me.GroupBox4.Location = New System.Drawing.Point(137, 60)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(119, 102)
        Me.GroupBox4.TabIndex = 95
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Videos/TV"
        '
        'VideoVerValor
        '
        Me.VideoVerValor.AutoSize = True
        Me.VideoVerValor.Location = New System.Drawing.Point(7, 45)
        Me.VideoVerValor.Name = "VideoVerValor"
        Me.VideoVerValor.Size = New System.Drawing.Size(42, 13)
        Me.VideoVerValor.TabIndex = 83
        Me.VideoVerValor.Text = "Vertical"
        '
        'VideoHorValor
        '
        Me.VideoHorValor.AutoSize = True
        Me.VideoHorValor.Location = New System.Drawing.Point(7, 15)
        Me.VideoHorValor.Name = "VideoHorValor"
        Me.VideoHorValor.Size = New System.Drawing.Size(54, 13)
        Me.VideoHorValor.TabIndex = 81
        Me.VideoHorValor.Text = "Horizontal"
        '
        'VideosHeight
        '
        Me.VideosHeight.BackColor = System.Drawing.Color.White
        Me.VideosHeight.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "videoHeight", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.VideosHeight.Location = New System.Drawing.Point(3, 52)
        Me.VideosHeight.Maximum = 100
        Me.VideosHeight.Name = "VideosHeight"
        Me.VideosHeight.Size = New System.Drawing.Size(109, 45)
        Me.VideosHeight.TabIndex = 82
        Me.VideosHeight.TickFrequency = 5
        Me.VideosHeight.Value = My.MySettings.Default.videoHeight
        '
        'VideosWidth
        '
        Me.VideosWidth.BackColor = System.Drawing.Color.White
        Me.VideosWidth.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "videoWidth", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.VideosWidth.Location = New System.Drawing.Point(3, 21)
        Me.VideosWidth.Maximum = 100
        Me.VideosWidth.Name = "VideosWidth"
        Me.VideosWidth.Size = New System.Drawing.Size(109, 45)
        Me.VideosWidth.TabIndex = 80
        Me.VideosWidth.TickFrequency = 5
        Me.VideosWidth.Value = My.MySettings.Default.videoWidth
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(9, 10)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(171, 13)
        Me.Label18.TabIndex = 94
        Me.Label18.Text = "Elegir distribución de los elementos"
        '
        'Tickets
        '
        Me.Tickets.Controls.Add(Me.Label23)
        Me.Tickets.Controls.Add(Me.Label21)
        Me.Tickets.Controls.Add(Me.Label20)
        Me.Tickets.Controls.Add(Me.GroupBox3)
        Me.Tickets.Controls.Add(Me.TicketsLeerlostickets)
        Me.Tickets.Controls.Add(Me.grpLectura)
        Me.Tickets.Controls.Add(Me.NumericUpDown1)
        Me.Tickets.Location = New System.Drawing.Point(4, 22)
        Me.Tickets.Name = "Tickets"
        Me.Tickets.Size = New System.Drawing.Size(635, 452)
        Me.Tickets.TabIndex = 2
        Me.Tickets.Text = "Tickets"
        Me.Tickets.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label23.Location = New System.Drawing.Point(12, 33)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(440, 13)
        Me.Label23.TabIndex = 86
        Me.Label23.Text = "Para configurar los tickets de esta pantalla asignar el mismo # en la configuraci" & _
            "ón de botones"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label21.Location = New System.Drawing.Point(189, 14)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(235, 13)
        Me.Label21.TabIndex = 85
        Me.Label21.Text = "Mostrar solo los tickets asignados a esta pantalla"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(9, 12)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(101, 13)
        Me.Label20.TabIndex = 82
        Me.Label20.Text = "Grupo de pantalla #"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.CheckBox1)
        Me.GroupBox3.Controls.Add(Me.LinkLabel1)
        Me.GroupBox3.Controls.Add(Me.TicketsBorde)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.TextBox2)
        Me.GroupBox3.Controls.Add(Me.TicketsSeparador)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.lblFuenteTickets)
        Me.GroupBox3.Controls.Add(Me.tickets_font)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Location = New System.Drawing.Point(9, 52)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(418, 129)
        Me.GroupBox3.TabIndex = 64
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Tickets"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label24.Location = New System.Drawing.Point(198, 10)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(149, 26)
        Me.Label24.TabIndex = 88
        Me.Label24.Text = "Unchecked muestra la lista de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "tickets pendientes en cola "
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox1.Location = New System.Drawing.Point(4, 13)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(186, 17)
        Me.CheckBox1.TabIndex = 87
        Me.CheckBox1.Text = "Mostrar la lista de tickets llamados"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(133, 90)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(203, 13)
        Me.LinkLabel1.TabIndex = 85
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Abrir Mapa de caracteres para copiar otro"
        '
        'TicketsBorde
        '
        Me.TicketsBorde.AutoSize = True
        Me.TicketsBorde.Location = New System.Drawing.Point(1, 105)
        Me.TicketsBorde.Name = "TicketsBorde"
        Me.TicketsBorde.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TicketsBorde.Size = New System.Drawing.Size(78, 17)
        Me.TicketsBorde.TabIndex = 84
        Me.TicketsBorde.Text = "Usar borde"
        Me.TicketsBorde.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label16.Location = New System.Drawing.Point(86, 107)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(312, 13)
        Me.Label16.TabIndex = 83
        Me.Label16.Text = "Coloca un borde alrededor de cada elemento en la lista de tickets"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label14.Location = New System.Drawing.Point(133, 64)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(254, 26)
        Me.Label14.TabIndex = 82
        Me.Label14.Text = "El separador se colocará entre el NRO de ticket y el" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PUESTOen la list" & _
            "a de tickets de la pantalla de videos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.TextBox2.Location = New System.Drawing.Point(88, 67)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(42, 20)
        Me.TextBox2.TabIndex = 75
        Me.TextBox2.Text = "→⇒"
        '
        'TicketsSeparador
        '
        Me.TicketsSeparador.Location = New System.Drawing.Point(61, 67)
        Me.TicketsSeparador.Name = "TicketsSeparador"
        Me.TicketsSeparador.Size = New System.Drawing.Size(19, 20)
        Me.TicketsSeparador.TabIndex = 74
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(-1, 71)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 13)
        Me.Label10.TabIndex = 73
        Me.Label10.Text = "Separador"
        '
        'lblFuenteTickets
        '
        Me.lblFuenteTickets.AutoSize = True
        Me.lblFuenteTickets.Location = New System.Drawing.Point(85, 40)
        Me.lblFuenteTickets.Name = "lblFuenteTickets"
        Me.lblFuenteTickets.Size = New System.Drawing.Size(16, 13)
        Me.lblFuenteTickets.TabIndex = 72
        Me.lblFuenteTickets.Text = "..."
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(7, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 13)
        Me.Label6.TabIndex = 66
        Me.Label6.Text = "Fuente"
        '
        'TicketsLeerlostickets
        '
        Me.TicketsLeerlostickets.AutoSize = True
        Me.TicketsLeerlostickets.Location = New System.Drawing.Point(109, 190)
        Me.TicketsLeerlostickets.Name = "TicketsLeerlostickets"
        Me.TicketsLeerlostickets.Size = New System.Drawing.Size(97, 17)
        Me.TicketsLeerlostickets.TabIndex = 80
        Me.TicketsLeerlostickets.Text = "Leer los tickets"
        Me.TicketsLeerlostickets.UseVisualStyleBackColor = True
        '
        'grpLectura
        '
        Me.grpLectura.Controls.Add(Me.TicketTextoPrueba)
        Me.grpLectura.Controls.Add(Me.Label25)
        Me.grpLectura.Controls.Add(Me.Label13)
        Me.grpLectura.Controls.Add(Me.btnPrueba)
        Me.grpLectura.Controls.Add(Me.TicketVelocidad)
        Me.grpLectura.Controls.Add(Label9)
        Me.grpLectura.Controls.Add(Label8)
        Me.grpLectura.Controls.Add(Me.TicketPlantilla)
        Me.grpLectura.Controls.Add(Me.TicketVolumen)
        Me.grpLectura.Controls.Add(Me.Label7)
        Me.grpLectura.Controls.Add(Me.TicketVoces)
        Me.grpLectura.Controls.Add(Me.Label5)
        Me.grpLectura.Location = New System.Drawing.Point(8, 199)
        Me.grpLectura.Name = "grpLectura"
        Me.grpLectura.Size = New System.Drawing.Size(419, 250)
        Me.grpLectura.TabIndex = 65
        Me.grpLectura.TabStop = False
        Me.grpLectura.Text = "Lectura de tickets"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(12, 147)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(41, 13)
        Me.Label25.TabIndex = 82
        Me.Label25.Text = "Prueba"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label13.Location = New System.Drawing.Point(52, 86)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(241, 39)
        Me.Label13.TabIndex = 81
        Me.Label13.Text = "Incluir los tokens obligatorios: <ticket> <puesto>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "El simbolo coma" & _
            " ( , ) sirve para agregar una pausa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ej: ticket, <ticket>, pasar " & _
            "a <puesto>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'btnPrueba
        '
        Me.btnPrueba.Location = New System.Drawing.Point(302, 139)
        Me.btnPrueba.Name = "btnPrueba"
        Me.btnPrueba.Size = New System.Drawing.Size(87, 23)
        Me.btnPrueba.TabIndex = 79
        Me.btnPrueba.Text = "Prueba de voz"
        Me.btnPrueba.UseVisualStyleBackColor = True
        '
        'TicketVelocidad
        '
        Me.TicketVelocidad.BackColor = System.Drawing.Color.White
        Me.TicketVelocidad.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "LecturaVelocidad", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TicketVelocidad.Location = New System.Drawing.Point(141, 194)
        Me.TicketVelocidad.Minimum = -10
        Me.TicketVelocidad.Name = "TicketVelocidad"
        Me.TicketVelocidad.Size = New System.Drawing.Size(110, 45)
        Me.TicketVelocidad.TabIndex = 78
        Me.TicketVelocidad.Value = My.MySettings.Default.LecturaVelocidad
        '
        'TicketVolumen
        '
        Me.TicketVolumen.BackColor = System.Drawing.Color.White
        Me.TicketVolumen.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "LecturaVolumen", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TicketVolumen.Location = New System.Drawing.Point(10, 194)
        Me.TicketVolumen.Maximum = 100
        Me.TicketVolumen.Name = "TicketVolumen"
        Me.TicketVolumen.Size = New System.Drawing.Size(110, 45)
        Me.TicketVolumen.TabIndex = 76
        Me.TicketVolumen.TickFrequency = 5
        Me.TicketVolumen.Value = My.MySettings.Default.LecturaVolumen
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 63)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(43, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Plantilla"
        '
        'TicketVoces
        '
        Me.TicketVoces.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TicketVoces.FormattingEnabled = True
        Me.TicketVoces.Location = New System.Drawing.Point(52, 21)
        Me.TicketVoces.Name = "TicketVoces"
        Me.TicketVoces.Size = New System.Drawing.Size(155, 21)
        Me.TicketVoces.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(14, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Voces"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "idpantalla", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.NumericUpDown1.Location = New System.Drawing.Point(117, 10)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(67, 20)
        Me.NumericUpDown1.TabIndex = 81
        Me.NumericUpDown1.Value = My.MySettings.Default.idpantalla
        '
        'Mensajes
        '
        Me.Mensajes.Controls.Add(Me.LinkLabel2)
        Me.Mensajes.Controls.Add(Me.GroupBox2)
        Me.Mensajes.Controls.Add(Me.MensajesDataGridView)
        Me.Mensajes.Controls.Add(Me.GroupBox8)
        Me.Mensajes.Location = New System.Drawing.Point(4, 22)
        Me.Mensajes.Name = "Mensajes"
        Me.Mensajes.Padding = New System.Windows.Forms.Padding(3)
        Me.Mensajes.Size = New System.Drawing.Size(635, 452)
        Me.Mensajes.TabIndex = 1
        Me.Mensajes.Text = "Mensajes"
        Me.Mensajes.UseVisualStyleBackColor = True
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(417, 3)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(64, 13)
        Me.LinkLabel2.TabIndex = 83
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Restablecer"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkMostrarMensajes)
        Me.GroupBox2.Controls.Add(Me.lblFuenteMensajes)
        Me.GroupBox2.Controls.Add(Me.mensajes_font)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(VelocidadLabel)
        Me.GroupBox2.Controls.Add(Me.velocidadMensajes)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(586, 71)
        Me.GroupBox2.TabIndex = 45
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Mensajes"
        '
        'chkMostrarMensajes
        '
        Me.chkMostrarMensajes.AutoSize = True
        Me.chkMostrarMensajes.Checked = True
        Me.chkMostrarMensajes.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMostrarMensajes.Location = New System.Drawing.Point(65, 0)
        Me.chkMostrarMensajes.Name = "chkMostrarMensajes"
        Me.chkMostrarMensajes.Size = New System.Drawing.Size(61, 17)
        Me.chkMostrarMensajes.TabIndex = 75
        Me.chkMostrarMensajes.Text = "Mostrar"
        Me.chkMostrarMensajes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkMostrarMensajes.UseVisualStyleBackColor = True
        '
        'lblFuenteMensajes
        '
        Me.lblFuenteMensajes.AutoSize = True
        Me.lblFuenteMensajes.Location = New System.Drawing.Point(77, 46)
        Me.lblFuenteMensajes.Name = "lblFuenteMensajes"
        Me.lblFuenteMensajes.Size = New System.Drawing.Size(16, 13)
        Me.lblFuenteMensajes.TabIndex = 74
        Me.lblFuenteMensajes.Text = "..."
        '
        'mensajes_font
        '
        Me.mensajes_font.Font = New System.Drawing.Font("Microsoft Sans Serif", 35.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mensajes_font.Image = My.Resources.Resources.font
        Me.mensajes_font.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.mensajes_font.Location = New System.Drawing.Point(51, 39)
        Me.mensajes_font.Name = "mensajes_font"
        Me.mensajes_font.Size = New System.Drawing.Size(26, 26)
        Me.mensajes_font.TabIndex = 62
        Me.mensajes_font.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 47)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 13)
        Me.Label4.TabIndex = 61
        Me.Label4.Text = "Fuente"
        '
        'velocidadMensajes
        '
        Me.velocidadMensajes.BackColor = System.Drawing.Color.White
        Me.velocidadMensajes.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "mensajes_velocidad", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.velocidadMensajes.Location = New System.Drawing.Point(59, 19)
        Me.velocidadMensajes.Maximum = 990
        Me.velocidadMensajes.Minimum = 960
        Me.velocidadMensajes.Name = "velocidadMensajes"
        Me.velocidadMensajes.Size = New System.Drawing.Size(109, 45)
        Me.velocidadMensajes.TabIndex = 73
        Me.velocidadMensajes.TickFrequency = 2
        Me.velocidadMensajes.Value = My.MySettings.Default.mensajes_velocidad
        '
        'MensajesDataGridView
        '
        Me.MensajesDataGridView.AllowUserToAddRows = False
        Me.MensajesDataGridView.AllowUserToOrderColumns = True
        Me.MensajesDataGridView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MensajesDataGridView.AutoGenerateColumns = False
        Me.MensajesDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.MensajesDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdDataGridViewTextBoxColumn, Me.OrdenDataGridViewTextBoxColumn, Me.NombreDataGridViewTextBoxColumn, Me.TextoDataGridViewTextBoxColumn, Me.ColorDataGridViewTextBoxColumn, Me.EstadoDataGridViewCheckBoxColumn})
        Me.MensajesDataGridView.DataSource = Me.MensajesBindingSource
        Me.MensajesDataGridView.Location = New System.Drawing.Point(6, 230)
        Me.MensajesDataGridView.Name = "MensajesDataGridView"
        Me.MensajesDataGridView.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.MensajesDataGridView.RowHeadersVisible = False
        Me.MensajesDataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.MensajesDataGridView.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.MensajesDataGridView.Size = New System.Drawing.Size(626, 216)
        Me.MensajesDataGridView.TabIndex = 48
        '
        'IdDataGridViewTextBoxColumn
        '
        Me.IdDataGridViewTextBoxColumn.DataPropertyName = "id"
        Me.IdDataGridViewTextBoxColumn.HeaderText = "id"
        Me.IdDataGridViewTextBoxColumn.Name = "IdDataGridViewTextBoxColumn"
        Me.IdDataGridViewTextBoxColumn.Visible = False
        Me.IdDataGridViewTextBoxColumn.Width = 40
        '
        'OrdenDataGridViewTextBoxColumn
        '
        Me.OrdenDataGridViewTextBoxColumn.DataPropertyName = "orden"
        Me.OrdenDataGridViewTextBoxColumn.HeaderText = "orden"
        Me.OrdenDataGridViewTextBoxColumn.Name = "OrdenDataGridViewTextBoxColumn"
        Me.OrdenDataGridViewTextBoxColumn.Width = 35
        '
        'NombreDataGridViewTextBoxColumn
        '
        Me.NombreDataGridViewTextBoxColumn.DataPropertyName = "nombre"
        Me.NombreDataGridViewTextBoxColumn.HeaderText = "nombre"
        Me.NombreDataGridViewTextBoxColumn.Name = "NombreDataGridViewTextBoxColumn"
        '
        'TextoDataGridViewTextBoxColumn
        '
        Me.TextoDataGridViewTextBoxColumn.DataPropertyName = "texto"
        Me.TextoDataGridViewTextBoxColumn.HeaderText = "texto"
        Me.TextoDataGridViewTextBoxColumn.Name = "TextoDataGridViewTextBoxColumn"
        Me.TextoDataGridViewTextBoxColumn.Width = 400
        '
        'ColorDataGridViewTextBoxColumn
        '
        Me.ColorDataGridViewTextBoxColumn.DataPropertyName = "color"
        Me.ColorDataGridViewTextBoxColumn.HeaderText = "color"
        Me.ColorDataGridViewTextBoxColumn.Name = "ColorDataGridViewTextBoxColumn"
        Me.ColorDataGridViewTextBoxColumn.Width = 50
        '
        'EstadoDataGridViewCheckBoxColumn
        '
        Me.EstadoDataGridViewCheckBoxColumn.DataPropertyName = "estado"
        Me.EstadoDataGridViewCheckBoxColumn.HeaderText = "estado"
        Me.EstadoDataGridViewCheckBoxColumn.Name = "EstadoDataGridViewCheckBoxColumn"
        Me.EstadoDataGridViewCheckBoxColumn.Width = 35
        '
        'MensajesBindingSource
        '
        Me.MensajesBindingSource.DataMember = "mensajes"
        Me.MensajesBindingSource.DataSource = Me.Ds_config
        '
        'Ds_config
        '
        Me.Ds_config.DataSetName = "ds_config"
        Me.Ds_config.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GroupBox8
        '
        Me.GroupBox8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox8.Controls.Add(Me.MensajesBindingNavigator)
        Me.GroupBox8.Controls.Add(NombreLabel)
        Me.GroupBox8.Controls.Add(Me.btn_color)
        Me.GroupBox8.Controls.Add(Me.NombreTextBox)
        Me.GroupBox8.Controls.Add(Me.Label2)
        Me.GroupBox8.Controls.Add(Me.TextoTextBox)
        Me.GroupBox8.Controls.Add(Me.OrdenTextBox)
        Me.GroupBox8.Controls.Add(ColorLabel)
        Me.GroupBox8.Controls.Add(OrdenLabel)
        Me.GroupBox8.Controls.Add(Me.ColorTextBox)
        Me.GroupBox8.Controls.Add(Me.EstadoCheckBox)
        Me.GroupBox8.Controls.Add(EstadoLabel)
        Me.GroupBox8.Location = New System.Drawing.Point(8, 83)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(584, 141)
        Me.GroupBox8.TabIndex = 84
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Mensaje"
        '
        'MensajesBindingNavigator
        '
        Me.MensajesBindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.MensajesBindingNavigator.BindingSource = Me.MensajesBindingSource
        Me.MensajesBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.MensajesBindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.MensajesBindingNavigator.Dock = System.Windows.Forms.DockStyle.None
        Me.MensajesBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.MensajesBindingNavigatorSaveItem})
        Me.MensajesBindingNavigator.Location = New System.Drawing.Point(63, 15)
        Me.MensajesBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.MensajesBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.MensajesBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.MensajesBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.MensajesBindingNavigator.Name = "MensajesBindingNavigator"
        Me.MensajesBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.MensajesBindingNavigator.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MensajesBindingNavigator.Size = New System.Drawing.Size(280, 25)
        Me.MensajesBindingNavigator.TabIndex = 6
        Me.MensajesBindingNavigator.Text = "BindingNavigator1"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem.Text = "Agregar nuevo"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(37, 22)
        Me.BindingNavigatorCountItem.Text = "de {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Número total de elementos"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorDeleteItem.Text = "Eliminar"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "Mover primero"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "Mover anterior"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Posición"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 21)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Posición actual"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "Mover siguiente"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "Mover último"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'MensajesBindingNavigatorSaveItem
        '
        Me.MensajesBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MensajesBindingNavigatorSaveItem.Image = CType(resources.GetObject("MensajesBindingNavigatorSaveItem.Image"), System.Drawing.Image)
        Me.MensajesBindingNavigatorSaveItem.Name = "MensajesBindingNavigatorSaveItem"
        Me.MensajesBindingNavigatorSaveItem.Size = New System.Drawing.Size(23, 22)
        Me.MensajesBindingNavigatorSaveItem.Text = "Guardar datos"
        '
        'btn_color
        '
        Me.btn_color.Image = My.Resources.Resources.color_wheel
        Me.btn_color.Location = New System.Drawing.Point(232, 97)
        Me.btn_color.Name = "btn_color"
        Me.btn_color.Size = New System.Drawing.Size(27, 27)
        Me.btn_color.TabIndex = 46
        Me.btn_color.UseVisualStyleBackColor = True
        '
        'NombreTextBox
        '
        Me.NombreTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MensajesBindingSource, "nombre", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.NombreTextBox.Location = New System.Drawing.Point(111, 43)
        Me.NombreTextBox.Name = "NombreTextBox"
        Me.NombreTextBox.Size = New System.Drawing.Size(213, 20)
        Me.NombreTextBox.TabIndex = 49
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 13)
        Me.Label2.TabIndex = 45
        Me.Label2.Text = "Texto del Mensaje"
        '
        'TextoTextBox
        '
        Me.TextoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MensajesBindingSource, "texto", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextoTextBox.Location = New System.Drawing.Point(111, 70)
        Me.TextoTextBox.MaxLength = 250
        Me.TextoTextBox.Multiline = True
        Me.TextoTextBox.Name = "TextoTextBox"
        Me.TextoTextBox.Size = New System.Drawing.Size(467, 20)
        Me.TextoTextBox.TabIndex = 50
        '
        'OrdenTextBox
        '
        Me.OrdenTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MensajesBindingSource, "orden", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged) With {.FormattingEnabled = True})
        Me.OrdenTextBox.Location = New System.Drawing.Point(333, 100)
        Me.OrdenTextBox.Name = "OrdenTextBox"
        Me.OrdenTextBox.Size = New System.Drawing.Size(77, 20)
        Me.OrdenTextBox.TabIndex = 56
        '
        'ColorTextBox
        '
        Me.ColorTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.MensajesBindingSource, "color", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged) With {.FormattingEnabled = True})
        Me.ColorTextBox.Location = New System.Drawing.Point(111, 100)
        Me.ColorTextBox.Name = "ColorTextBox"
        Me.ColorTextBox.Size = New System.Drawing.Size(115, 20)
        Me.ColorTextBox.TabIndex = 52
        '
        'EstadoCheckBox
        '
        Me.EstadoCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.MensajesBindingSource, "estado", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EstadoCheckBox.Location = New System.Drawing.Point(390, 41)
        Me.EstadoCheckBox.Name = "EstadoCheckBox"
        Me.EstadoCheckBox.Size = New System.Drawing.Size(15, 24)
        Me.EstadoCheckBox.TabIndex = 54
        Me.EstadoCheckBox.UseVisualStyleBackColor = True
        '
        'Videos
        '
        Me.Videos.Controls.Add(Me.ModoPantallaTV)
        Me.Videos.Controls.Add(Me.ModoPantallaVideo)
        Me.Videos.Controls.Add(Me.TabPantalla)
        Me.Videos.Location = New System.Drawing.Point(4, 22)
        Me.Videos.Name = "Videos"
        Me.Videos.Padding = New System.Windows.Forms.Padding(3)
        Me.Videos.Size = New System.Drawing.Size(635, 452)
        Me.Videos.TabIndex = 0
        Me.Videos.Text = "Videos/TV"
        Me.Videos.UseVisualStyleBackColor = True
        '
        'ModoPantallaTV
        '
        Me.ModoPantallaTV.AutoSize = True
        Me.ModoPantallaTV.Location = New System.Drawing.Point(71, 4)
        Me.ModoPantallaTV.Name = "ModoPantallaTV"
        Me.ModoPantallaTV.Size = New System.Drawing.Size(39, 17)
        Me.ModoPantallaTV.TabIndex = 50
        Me.ModoPantallaTV.TabStop = True
        Me.ModoPantallaTV.Text = "TV"
        Me.ModoPantallaTV.UseVisualStyleBackColor = True
        '
        'ModoPantallaVideo
        '
        Me.ModoPantallaVideo.AutoSize = True
        Me.ModoPantallaVideo.Location = New System.Drawing.Point(8, 3)
        Me.ModoPantallaVideo.Name = "ModoPantallaVideo"
        Me.ModoPantallaVideo.Size = New System.Drawing.Size(57, 17)
        Me.ModoPantallaVideo.TabIndex = 49
        Me.ModoPantallaVideo.TabStop = True
        Me.ModoPantallaVideo.Text = "Videos"
        Me.ModoPantallaVideo.UseVisualStyleBackColor = True
        '
        'TabPantalla
        '
        Me.TabPantalla.Controls.Add(Me.tabVideo)
        Me.TabPantalla.Controls.Add(Me.tabTV)
        Me.TabPantalla.Location = New System.Drawing.Point(4, 27)
        Me.TabPantalla.Name = "TabPantalla"
        Me.TabPantalla.SelectedIndex = 0
        Me.TabPantalla.Size = New System.Drawing.Size(631, 419)
        Me.TabPantalla.TabIndex = 48
        '
        'tabVideo
        '
        Me.tabVideo.Controls.Add(Me.GroupBox1)
        Me.tabVideo.Controls.Add(Me.ListBox1)
        Me.tabVideo.Location = New System.Drawing.Point(4, 22)
        Me.tabVideo.Name = "tabVideo"
        Me.tabVideo.Padding = New System.Windows.Forms.Padding(3)
        Me.tabVideo.Size = New System.Drawing.Size(623, 393)
        Me.tabVideo.TabIndex = 0
        Me.tabVideo.Text = "Video"
        Me.tabVideo.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.PictureBox9)
        Me.GroupBox1.Controls.Add(Me.PictureBox8)
        Me.GroupBox1.Controls.Add(Me.chkMostrarVideo)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.txtExtensionesVideo)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.volumen)
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Controls.Add(Me.btnCarpetaVideos)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(611, 197)
        Me.GroupBox1.TabIndex = 46
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Videos"
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = My.Resources.Resources._stop
        Me.PictureBox9.Location = New System.Drawing.Point(522, 53)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(40, 38)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox9.TabIndex = 86
        Me.PictureBox9.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = My.Resources.Resources.play
        Me.PictureBox8.Location = New System.Drawing.Point(565, 53)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(40, 38)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox8.TabIndex = 85
        Me.PictureBox8.TabStop = False
        '
        'TextBox3
        '
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Location = New System.Drawing.Point(296, 81)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(100, 13)
        Me.TextBox3.TabIndex = 82
        Me.TextBox3.Text = "*.mp4|*.mpg|*.flv|*.avi|*.dat|"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label27.Location = New System.Drawing.Point(164, 61)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(215, 13)
        Me.Label27.TabIndex = 81
        Me.Label27.Text = "escriba las extensiones de acuerdo al patron"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(522, 11)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(85, 38)
        Me.Button2.TabIndex = 80
        Me.Button2.Text = "Cargar Videos"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(9, 61)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(158, 13)
        Me.Label26.TabIndex = 79
        Me.Label26.Text = "Extensiones de video permitidas"
        '
        'txtExtensionesVideo
        '
        Me.txtExtensionesVideo.Location = New System.Drawing.Point(10, 78)
        Me.txtExtensionesVideo.Name = "txtExtensionesVideo"
        Me.txtExtensionesVideo.Size = New System.Drawing.Size(282, 20)
        Me.txtExtensionesVideo.TabIndex = 77
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label17.Location = New System.Drawing.Point(407, 142)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(198, 39)
        Me.Label17.TabIndex = 76
        Me.Label17.Text = "El volumen del video es independiente" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "procure que sea meno" & _
            "r al 60% para que " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "la lectura de tickets sea más clara"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(407, 97)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 13)
        Me.Label1.TabIndex = 71
        Me.Label1.Text = "Volumen de video"
        '
        'volumen
        '
        Me.volumen.BackColor = System.Drawing.Color.White
        Me.volumen.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "videoVolumen", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.volumen.Location = New System.Drawing.Point(400, 113)
        Me.volumen.Maximum = 100
        Me.volumen.Name = "volumen"
        Me.volumen.Size = New System.Drawing.Size(109, 45)
        Me.volumen.TabIndex = 69
        Me.volumen.TickFrequency = 5
        Me.volumen.Value = My.MySettings.Default.videoVolumen
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.list_pantallas)
        Me.GroupBox5.Controls.Add(Me.txt_pantalla)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Location = New System.Drawing.Point(4, 124)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(353, 62)
        Me.GroupBox5.TabIndex = 70
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Seleccionar pantalla"
        '
        'list_pantallas
        '
        Me.list_pantallas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.list_pantallas.DropDownWidth = 150
        Me.list_pantallas.FormattingEnabled = True
        Me.list_pantallas.Items.AddRange(New Object() {"Seleccionar"})
        Me.list_pantallas.Location = New System.Drawing.Point(6, 15)
        Me.list_pantallas.Name = "list_pantallas"
        Me.list_pantallas.Size = New System.Drawing.Size(67, 21)
        Me.list_pantallas.TabIndex = 65
        '
        'txt_pantalla
        '
        Me.txt_pantalla.Location = New System.Drawing.Point(79, 13)
        Me.txt_pantalla.Name = "txt_pantalla"
        Me.txt_pantalla.Size = New System.Drawing.Size(209, 20)
        Me.txt_pantalla.TabIndex = 66
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label12.Location = New System.Drawing.Point(5, 39)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(329, 13)
        Me.Label12.TabIndex = 75
        Me.Label12.Text = "Si se cuenta con multiples pantallas puede seleccionar uno de la lista"
        '
        'btnCarpetaVideos
        '
        Me.btnCarpetaVideos.Image = My.Resources.Resources.folder1
        Me.btnCarpetaVideos.Location = New System.Drawing.Point(9, 19)
        Me.btnCarpetaVideos.Name = "btnCarpetaVideos"
        Me.btnCarpetaVideos.Size = New System.Drawing.Size(26, 25)
        Me.btnCarpetaVideos.TabIndex = 63
        Me.btnCarpetaVideos.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label15.Location = New System.Drawing.Point(294, 22)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(156, 26)
        Me.Label15.TabIndex = 9
        Me.Label15.Text = "Carpeta de archivos multimedia " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(solo usar archivos multimedia)"
        '
        'TextBox1
        '
        Me.TextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "multimedia", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox1.Location = New System.Drawing.Point(41, 19)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(251, 33)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Text = My.MySettings.Default.multimedia
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(5, 207)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(614, 160)
        Me.ListBox1.TabIndex = 47
        '
        'tabTV
        '
        Me.tabTV.Controls.Add(Me.GroupBox9)
        Me.tabTV.Location = New System.Drawing.Point(4, 22)
        Me.tabTV.Name = "tabTV"
        Me.tabTV.Padding = New System.Windows.Forms.Padding(3)
        Me.tabTV.Size = New System.Drawing.Size(623, 393)
        Me.tabTV.TabIndex = 1
        Me.tabTV.Text = "TV"
        Me.tabTV.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Panel1)
        Me.GroupBox9.Controls.Add(Me.Label33)
        Me.GroupBox9.Controls.Add(Me.btnConfigPredet)
        Me.GroupBox9.Controls.Add(Me.GroupBox11)
        Me.GroupBox9.Controls.Add(Me.GroupBox10)
        Me.GroupBox9.Controls.Add(Me.chkMostrarTV)
        Me.GroupBox9.Location = New System.Drawing.Point(7, 6)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(597, 368)
        Me.GroupBox9.TabIndex = 0
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "TV"
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(387, 119)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 132)
        Me.Panel1.TabIndex = 77
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label33.Location = New System.Drawing.Point(143, 314)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(315, 39)
        Me.Label33.TabIndex = 76
        Me.Label33.Text = "Cargar al sistema la configuración predeterminada para la región." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Haga cl" & _
            "ic en PREVISUALIZAR para verificar si los parámetros son " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "compatibles" & _
            " con su tarjeta capturadora"
        '
        'btnConfigPredet
        '
        Me.btnConfigPredet.Location = New System.Drawing.Point(22, 319)
        Me.btnConfigPredet.Name = "btnConfigPredet"
        Me.btnConfigPredet.Size = New System.Drawing.Size(110, 34)
        Me.btnConfigPredet.TabIndex = 27
        Me.btnConfigPredet.Text = "Configuración predeterminada"
        Me.btnConfigPredet.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.btnStopTV)
        Me.GroupBox11.Controls.Add(Me.Label39)
        Me.GroupBox11.Controls.Add(Me.TvCanal)
        Me.GroupBox11.Controls.Add(Me.btnPlayTV)
        Me.GroupBox11.Location = New System.Drawing.Point(387, 22)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(204, 73)
        Me.GroupBox11.TabIndex = 73
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Controles"
        '
        'btnStopTV
        '
        Me.btnStopTV.Image = My.Resources.Resources._stop
        Me.btnStopTV.Location = New System.Drawing.Point(115, 20)
        Me.btnStopTV.Name = "btnStopTV"
        Me.btnStopTV.Size = New System.Drawing.Size(40, 38)
        Me.btnStopTV.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.btnStopTV.TabIndex = 88
        Me.btnStopTV.TabStop = False
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label39.Location = New System.Drawing.Point(14, 20)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(76, 13)
        Me.Label39.TabIndex = 89
        Me.Label39.Text = "Cambiar canal "
        '
        'TvCanal
        '
        Me.TvCanal.Location = New System.Drawing.Point(14, 37)
        Me.TvCanal.Name = "TvCanal"
        Me.TvCanal.Size = New System.Drawing.Size(83, 20)
        Me.TvCanal.TabIndex = 78
        '
        'btnPlayTV
        '
        Me.btnPlayTV.Image = My.Resources.Resources.play
        Me.btnPlayTV.Location = New System.Drawing.Point(158, 20)
        Me.btnPlayTV.Name = "btnPlayTV"
        Me.btnPlayTV.Size = New System.Drawing.Size(40, 38)
        Me.btnPlayTV.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.btnPlayTV.TabIndex = 87
        Me.btnPlayTV.TabStop = False
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label41)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown2)
        Me.GroupBox10.Controls.Add(Me.Label40)
        Me.GroupBox10.Controls.Add(Me.Label34)
        Me.GroupBox10.Controls.Add(Me.Label38)
        Me.GroupBox10.Controls.Add(Me.Label37)
        Me.GroupBox10.Controls.Add(Me.Button1)
        Me.GroupBox10.Controls.Add(Me.Label36)
        Me.GroupBox10.Controls.Add(Me.Label35)
        Me.GroupBox10.Controls.Add(Me.btnDetectarTV)
        Me.GroupBox10.Controls.Add(Me.cboFrameSizes)
        Me.GroupBox10.Controls.Add(Me.cboVideoDevices)
        Me.GroupBox10.Controls.Add(Me.cboVideoSources)
        Me.GroupBox10.Controls.Add(Me.cboFrameRates)
        Me.GroupBox10.Controls.Add(Me.cboInputType)
        Me.GroupBox10.Controls.Add(Me.Label28)
        Me.GroupBox10.Controls.Add(Me.Label32)
        Me.GroupBox10.Controls.Add(Me.Label29)
        Me.GroupBox10.Controls.Add(Me.Label31)
        Me.GroupBox10.Controls.Add(Me.Label30)
        Me.GroupBox10.Location = New System.Drawing.Point(22, 22)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(359, 281)
        Me.GroupBox10.TabIndex = 72
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Configurar TV"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label41.Location = New System.Drawing.Point(215, 259)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(65, 13)
        Me.Label41.TabIndex = 91
        Me.Label41.Text = "591 (Bolivia)"
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Location = New System.Drawing.Point(126, 255)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(83, 20)
        Me.NumericUpDown2.TabIndex = 90
        Me.NumericUpDown2.Value = New Decimal(New Integer() {591, 0, 0, 0})
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(10, 259)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(78, 13)
        Me.Label40.TabIndex = 82
        Me.Label40.Text = "Codigo de Pais"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label34.Location = New System.Drawing.Point(214, 73)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(143, 26)
        Me.Label34.TabIndex = 77
        Me.Label34.Text = "Elija su tarjeta capturadora" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "o vuelva a instalar los dr" & _
            "ivers"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label38.Location = New System.Drawing.Point(214, 231)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(96, 13)
        Me.Label38.TabIndex = 81
        Me.Label38.Text = "NTSC (usualmente)"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label37.Location = New System.Drawing.Point(214, 192)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(80, 13)
        Me.Label37.TabIndex = 80
        Me.Label37.Text = "Antena o Cable"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(94, 27)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 74
        Me.Button1.Text = "Previsualizar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label36.Location = New System.Drawing.Point(214, 153)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(108, 13)
        Me.Label36.TabIndex = 79
        Me.Label36.Text = "NTSC M (usualmente)"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label35.Location = New System.Drawing.Point(214, 115)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(128, 13)
        Me.Label35.TabIndex = 78
        Me.Label35.Text = "TV o Composite para RCA"
        '
        'btnDetectarTV
        '
        Me.btnDetectarTV.Location = New System.Drawing.Point(13, 27)
        Me.btnDetectarTV.Name = "btnDetectarTV"
        Me.btnDetectarTV.Size = New System.Drawing.Size(75, 44)
        Me.btnDetectarTV.TabIndex = 26
        Me.btnDetectarTV.Text = "Detectar dispositivos"
        Me.btnDetectarTV.UseVisualStyleBackColor = True
        '
        'cboFrameSizes
        '
        Me.cboFrameSizes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFrameSizes.FormattingEnabled = True
        Me.cboFrameSizes.Items.AddRange(New Object() {"NTSC 720x480", "PAL 640x480", "PAL 720x576", "PAL 768x576"})
        Me.cboFrameSizes.Location = New System.Drawing.Point(88, 228)
        Me.cboFrameSizes.Name = "cboFrameSizes"
        Me.cboFrameSizes.Size = New System.Drawing.Size(121, 21)
        Me.cboFrameSizes.TabIndex = 20
        '
        'cboVideoDevices
        '
        Me.cboVideoDevices.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVideoDevices.FormattingEnabled = True
        Me.cboVideoDevices.Location = New System.Drawing.Point(87, 73)
        Me.cboVideoDevices.Name = "cboVideoDevices"
        Me.cboVideoDevices.Size = New System.Drawing.Size(121, 21)
        Me.cboVideoDevices.TabIndex = 16
        '
        'cboVideoSources
        '
        Me.cboVideoSources.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVideoSources.FormattingEnabled = True
        Me.cboVideoSources.Location = New System.Drawing.Point(87, 112)
        Me.cboVideoSources.Name = "cboVideoSources"
        Me.cboVideoSources.Size = New System.Drawing.Size(121, 21)
        Me.cboVideoSources.TabIndex = 17
        '
        'cboFrameRates
        '
        Me.cboFrameRates.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFrameRates.FormattingEnabled = True
        Me.cboFrameRates.Items.AddRange(New Object() {"NTSC_433", "NTSC_M", "NTSC_M_J", "PAL_N", "PAL_M"})
        Me.cboFrameRates.Location = New System.Drawing.Point(88, 150)
        Me.cboFrameRates.Name = "cboFrameRates"
        Me.cboFrameRates.Size = New System.Drawing.Size(121, 21)
        Me.cboFrameRates.TabIndex = 18
        '
        'cboInputType
        '
        Me.cboInputType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInputType.FormattingEnabled = True
        Me.cboInputType.Items.AddRange(New Object() {"Antena", "Cable"})
        Me.cboInputType.Location = New System.Drawing.Point(88, 189)
        Me.cboInputType.Name = "cboInputType"
        Me.cboInputType.Size = New System.Drawing.Size(121, 21)
        Me.cboInputType.TabIndex = 19
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(10, 231)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(64, 13)
        Me.Label28.TabIndex = 25
        Me.Label28.Text = "Frame Sizes"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(10, 76)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(63, 13)
        Me.Label32.TabIndex = 21
        Me.Label32.Text = "Dispositivos"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(10, 192)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(63, 13)
        Me.Label29.TabIndex = 24
        Me.Label29.Text = "Input Types"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(10, 115)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(76, 13)
        Me.Label31.TabIndex = 22
        Me.Label31.Text = "Video Sources"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(10, 153)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(67, 13)
        Me.Label30.TabIndex = 23
        Me.Label30.Text = "Frame Rates"
        '
        'chkMostrarTV
        '
        Me.chkMostrarTV.AutoSize = True
        Me.chkMostrarTV.Location = New System.Drawing.Point(39, -1)
        Me.chkMostrarTV.Name = "chkMostrarTV"
        Me.chkMostrarTV.Size = New System.Drawing.Size(78, 17)
        Me.chkMostrarTV.TabIndex = 0
        Me.chkMostrarTV.Text = "Mostrar TV"
        Me.chkMostrarTV.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.Diseño)
        Me.TabControl1.Controls.Add(Me.Tickets)
        Me.TabControl1.Controls.Add(Me.Videos)
        Me.TabControl1.Controls.Add(Me.Mensajes)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(643, 478)
        Me.TabControl1.TabIndex = 81
        '
        'MensajesTableAdapter
        '
        Me.MensajesTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.mensajesTableAdapter = Me.MensajesTableAdapter
        Me.TableAdapterManager.UpdateOrder = FilaVirtual_videos.ds_configTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'p_configurar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(643, 500)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Label3)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "p_configurar"
        Me.Text = "Configurar -"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.mensajesWidth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Diseño.ResumeLayout(False)
        Me.Diseño.PerformLayout()
        Me.FlowLayoutPanel3.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.grpImagen1.ResumeLayout(False)
        Me.grpImagen1.PerformLayout()
        CType(Me.imagen1size, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpImagen2.ResumeLayout(False)
        Me.grpImagen2.PerformLayout()
        CType(Me.imagen2size, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpImagen3.ResumeLayout(False)
        Me.grpImagen3.PerformLayout()
        CType(Me.imagen3size, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        CType(Me.imagen4size, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.mensajesHeight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.ticketsHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ticketsWidth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.VideosHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VideosWidth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tickets.ResumeLayout(False)
        Me.Tickets.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.grpLectura.ResumeLayout(False)
        Me.grpLectura.PerformLayout()
        CType(Me.TicketVelocidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TicketVolumen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Mensajes.ResumeLayout(False)
        Me.Mensajes.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.velocidadMensajes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MensajesDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MensajesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ds_config, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.MensajesBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MensajesBindingNavigator.ResumeLayout(False)
        Me.MensajesBindingNavigator.PerformLayout()
        Me.Videos.ResumeLayout(False)
        Me.Videos.PerformLayout()
        Me.TabPantalla.ResumeLayout(False)
        Me.tabVideo.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.volumen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.tabTV.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        CType(Me.btnStopTV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TvCanal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPlayTV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
