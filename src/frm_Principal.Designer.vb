<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Principal
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Principal))
        Me.fr_cabecera = New System.Windows.Forms.Panel()
        Me.Frame4 = New System.Windows.Forms.Panel()
        Me.lbIdiomas = New System.Windows.Forms.ListBox()
        Me.fr_Zoom4 = New System.Windows.Forms.Button()
        Me.fr_Zoom3 = New System.Windows.Forms.Button()
        Me.fr_Zoom2 = New System.Windows.Forms.Button()
        Me.fr_Zoom1 = New System.Windows.Forms.Button()
        Me.ImagenTitulo = New System.Windows.Forms.Button()
        Me.Bandera = New System.Windows.Forms.PictureBox()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.frHijo = New System.Windows.Forms.Panel()
        Me.cmdAsistenteIA = New System.Windows.Forms.Button()
        Me.fr_menu = New System.Windows.Forms.Panel()
        Me.bt_razas = New System.Windows.Forms.Button()
        Me.btGeneros = New System.Windows.Forms.Button()
        Me.btAutores = New System.Windows.Forms.Button()
        Me.btLenguas = New System.Windows.Forms.Button()
        Me.btEditoriales = New System.Windows.Forms.Button()
        Me.btnTemporadas = New System.Windows.Forms.Button()
        Me.btArreglos = New System.Windows.Forms.Button()
        Me.btColores = New System.Windows.Forms.Button()
        Me.btTallas = New System.Windows.Forms.Button()
        Me.btTalleres = New System.Windows.Forms.Button()
        Me.btMarcas = New System.Windows.Forms.Button()
        Me.btPackSpa = New System.Windows.Forms.Button()
        Me.btFormasPago = New System.Windows.Forms.Button()
        Me.btSecciones = New System.Windows.Forms.Button()
        Me.btProveedores = New System.Windows.Forms.Button()
        Me.btServicios = New System.Windows.Forms.Button()
        Me.btPackServicios = New System.Windows.Forms.Button()
        Me.btProductos = New System.Windows.Forms.Button()
        Me.btEmpleados = New System.Windows.Forms.Button()
        Me.btClientes = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmd_Salir = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lbl_Telefonos = New System.Windows.Forms.Label()
        Me.fr_SeparacionH3 = New System.Windows.Forms.Panel()
        Me.fr_SeparacionV = New System.Windows.Forms.Panel()
        Me.fr_SeparacionH1 = New System.Windows.Forms.Panel()
        Me.lblInfo_bandera = New System.Windows.Forms.Label()
        Me.LblInfo_Zoom1 = New System.Windows.Forms.Label()
        Me.LblInfo_Zoom4 = New System.Windows.Forms.Label()
        Me.LblInfo_Zoom3 = New System.Windows.Forms.Label()
        Me.LblInfo_Zoom2 = New System.Windows.Forms.Label()
        Me.tmrIdiomas = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.lblDll = New System.Windows.Forms.Label()
        Me.fr_cabecera.SuspendLayout()
        Me.Frame4.SuspendLayout()
        CType(Me.Bandera, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frHijo.SuspendLayout()
        Me.fr_menu.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fr_cabecera
        '
        Me.fr_cabecera.BackColor = System.Drawing.SystemColors.ControlText
        Me.fr_cabecera.Controls.Add(Me.Frame4)
        Me.fr_cabecera.Controls.Add(Me.ImagenTitulo)
        Me.fr_cabecera.Controls.Add(Me.Bandera)
        Me.fr_cabecera.Controls.Add(Me.lblTitulo)
        Me.fr_cabecera.Controls.Add(Me.frHijo)
        Me.fr_cabecera.Controls.Add(Me.lblInfo_bandera)
        Me.fr_cabecera.Controls.Add(Me.LblInfo_Zoom1)
        Me.fr_cabecera.Controls.Add(Me.LblInfo_Zoom4)
        Me.fr_cabecera.Controls.Add(Me.LblInfo_Zoom3)
        Me.fr_cabecera.Controls.Add(Me.LblInfo_Zoom2)
        resources.ApplyResources(Me.fr_cabecera, "fr_cabecera")
        Me.fr_cabecera.Name = "fr_cabecera"
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.Frame4.Controls.Add(Me.lbIdiomas)
        Me.Frame4.Controls.Add(Me.fr_Zoom4)
        Me.Frame4.Controls.Add(Me.fr_Zoom3)
        Me.Frame4.Controls.Add(Me.fr_Zoom2)
        Me.Frame4.Controls.Add(Me.fr_Zoom1)
        resources.ApplyResources(Me.Frame4, "Frame4")
        Me.Frame4.Name = "Frame4"
        '
        'lbIdiomas
        '
        Me.lbIdiomas.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.lbIdiomas, "lbIdiomas")
        Me.lbIdiomas.FormattingEnabled = True
        Me.lbIdiomas.Items.AddRange(New Object() {resources.GetString("lbIdiomas.Items"), resources.GetString("lbIdiomas.Items1"), resources.GetString("lbIdiomas.Items2"), resources.GetString("lbIdiomas.Items3"), resources.GetString("lbIdiomas.Items4"), resources.GetString("lbIdiomas.Items5"), resources.GetString("lbIdiomas.Items6")})
        Me.lbIdiomas.Name = "lbIdiomas"
        '
        'fr_Zoom4
        '
        Me.fr_Zoom4.BackColor = System.Drawing.Color.LightGray
        resources.ApplyResources(Me.fr_Zoom4, "fr_Zoom4")
        Me.fr_Zoom4.Name = "fr_Zoom4"
        Me.fr_Zoom4.UseVisualStyleBackColor = False
        '
        'fr_Zoom3
        '
        Me.fr_Zoom3.BackColor = System.Drawing.Color.Silver
        resources.ApplyResources(Me.fr_Zoom3, "fr_Zoom3")
        Me.fr_Zoom3.Name = "fr_Zoom3"
        Me.fr_Zoom3.UseVisualStyleBackColor = False
        '
        'fr_Zoom2
        '
        Me.fr_Zoom2.BackColor = System.Drawing.Color.DarkGray
        Me.fr_Zoom2.FlatAppearance.BorderColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.fr_Zoom2, "fr_Zoom2")
        Me.fr_Zoom2.Name = "fr_Zoom2"
        Me.fr_Zoom2.UseVisualStyleBackColor = False
        '
        'fr_Zoom1
        '
        Me.fr_Zoom1.BackColor = System.Drawing.Color.Gray
        resources.ApplyResources(Me.fr_Zoom1, "fr_Zoom1")
        Me.fr_Zoom1.Name = "fr_Zoom1"
        Me.fr_Zoom1.UseVisualStyleBackColor = False
        '
        'ImagenTitulo
        '
        Me.ImagenTitulo.BackColor = System.Drawing.Color.WhiteSmoke
        resources.ApplyResources(Me.ImagenTitulo, "ImagenTitulo")
        Me.ImagenTitulo.Name = "ImagenTitulo"
        Me.ImagenTitulo.UseVisualStyleBackColor = False
        '
        'Bandera
        '
        resources.ApplyResources(Me.Bandera, "Bandera")
        Me.Bandera.Name = "Bandera"
        Me.Bandera.TabStop = False
        '
        'lblTitulo
        '
        resources.ApplyResources(Me.lblTitulo, "lblTitulo")
        Me.lblTitulo.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTitulo.Name = "lblTitulo"
        '
        'frHijo
        '
        Me.frHijo.BackColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.frHijo.Controls.Add(Me.lblDll)
        Me.frHijo.Controls.Add(Me.cmdAsistenteIA)
        Me.frHijo.Controls.Add(Me.fr_menu)
        Me.frHijo.Controls.Add(Me.cmd_Salir)
        Me.frHijo.Controls.Add(Me.Panel2)
        Me.frHijo.Controls.Add(Me.fr_SeparacionH3)
        Me.frHijo.Controls.Add(Me.fr_SeparacionV)
        Me.frHijo.Controls.Add(Me.fr_SeparacionH1)
        resources.ApplyResources(Me.frHijo, "frHijo")
        Me.frHijo.Name = "frHijo"
        '
        'cmdAsistenteIA
        '
        Me.cmdAsistenteIA.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        resources.ApplyResources(Me.cmdAsistenteIA, "cmdAsistenteIA")
        Me.cmdAsistenteIA.Name = "cmdAsistenteIA"
        Me.cmdAsistenteIA.UseVisualStyleBackColor = False
        '
        'fr_menu
        '
        Me.fr_menu.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.fr_menu.Controls.Add(Me.bt_razas)
        Me.fr_menu.Controls.Add(Me.btGeneros)
        Me.fr_menu.Controls.Add(Me.btAutores)
        Me.fr_menu.Controls.Add(Me.btLenguas)
        Me.fr_menu.Controls.Add(Me.btEditoriales)
        Me.fr_menu.Controls.Add(Me.btnTemporadas)
        Me.fr_menu.Controls.Add(Me.btArreglos)
        Me.fr_menu.Controls.Add(Me.btColores)
        Me.fr_menu.Controls.Add(Me.btTallas)
        Me.fr_menu.Controls.Add(Me.btTalleres)
        Me.fr_menu.Controls.Add(Me.btMarcas)
        Me.fr_menu.Controls.Add(Me.btPackSpa)
        Me.fr_menu.Controls.Add(Me.btFormasPago)
        Me.fr_menu.Controls.Add(Me.btSecciones)
        Me.fr_menu.Controls.Add(Me.btProveedores)
        Me.fr_menu.Controls.Add(Me.btServicios)
        Me.fr_menu.Controls.Add(Me.btPackServicios)
        Me.fr_menu.Controls.Add(Me.btProductos)
        Me.fr_menu.Controls.Add(Me.btEmpleados)
        Me.fr_menu.Controls.Add(Me.btClientes)
        Me.fr_menu.Controls.Add(Me.Label2)
        resources.ApplyResources(Me.fr_menu, "fr_menu")
        Me.fr_menu.Name = "fr_menu"
        '
        'bt_razas
        '
        Me.bt_razas.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        resources.ApplyResources(Me.bt_razas, "bt_razas")
        Me.bt_razas.Name = "bt_razas"
        Me.bt_razas.UseVisualStyleBackColor = False
        '
        'btGeneros
        '
        Me.btGeneros.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        resources.ApplyResources(Me.btGeneros, "btGeneros")
        Me.btGeneros.Name = "btGeneros"
        Me.btGeneros.UseVisualStyleBackColor = False
        '
        'btAutores
        '
        Me.btAutores.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        resources.ApplyResources(Me.btAutores, "btAutores")
        Me.btAutores.Name = "btAutores"
        Me.btAutores.UseVisualStyleBackColor = False
        '
        'btLenguas
        '
        Me.btLenguas.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        resources.ApplyResources(Me.btLenguas, "btLenguas")
        Me.btLenguas.Name = "btLenguas"
        Me.btLenguas.UseVisualStyleBackColor = False
        '
        'btEditoriales
        '
        Me.btEditoriales.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        resources.ApplyResources(Me.btEditoriales, "btEditoriales")
        Me.btEditoriales.Name = "btEditoriales"
        Me.btEditoriales.UseVisualStyleBackColor = False
        '
        'btnTemporadas
        '
        Me.btnTemporadas.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        resources.ApplyResources(Me.btnTemporadas, "btnTemporadas")
        Me.btnTemporadas.Name = "btnTemporadas"
        Me.btnTemporadas.UseVisualStyleBackColor = False
        '
        'btArreglos
        '
        Me.btArreglos.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        resources.ApplyResources(Me.btArreglos, "btArreglos")
        Me.btArreglos.Name = "btArreglos"
        Me.btArreglos.UseVisualStyleBackColor = False
        '
        'btColores
        '
        Me.btColores.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        resources.ApplyResources(Me.btColores, "btColores")
        Me.btColores.Name = "btColores"
        Me.btColores.UseVisualStyleBackColor = False
        '
        'btTallas
        '
        Me.btTallas.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        resources.ApplyResources(Me.btTallas, "btTallas")
        Me.btTallas.Name = "btTallas"
        Me.btTallas.UseVisualStyleBackColor = False
        '
        'btTalleres
        '
        Me.btTalleres.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        resources.ApplyResources(Me.btTalleres, "btTalleres")
        Me.btTalleres.Name = "btTalleres"
        Me.btTalleres.UseVisualStyleBackColor = False
        '
        'btMarcas
        '
        Me.btMarcas.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        resources.ApplyResources(Me.btMarcas, "btMarcas")
        Me.btMarcas.Name = "btMarcas"
        Me.btMarcas.UseVisualStyleBackColor = False
        '
        'btPackSpa
        '
        Me.btPackSpa.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        resources.ApplyResources(Me.btPackSpa, "btPackSpa")
        Me.btPackSpa.Name = "btPackSpa"
        Me.btPackSpa.UseVisualStyleBackColor = False
        '
        'btFormasPago
        '
        Me.btFormasPago.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.btFormasPago, "btFormasPago")
        Me.btFormasPago.Name = "btFormasPago"
        Me.btFormasPago.UseVisualStyleBackColor = False
        '
        'btSecciones
        '
        Me.btSecciones.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.btSecciones, "btSecciones")
        Me.btSecciones.Name = "btSecciones"
        Me.btSecciones.UseVisualStyleBackColor = False
        '
        'btProveedores
        '
        Me.btProveedores.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        resources.ApplyResources(Me.btProveedores, "btProveedores")
        Me.btProveedores.Name = "btProveedores"
        Me.btProveedores.UseVisualStyleBackColor = False
        '
        'btServicios
        '
        Me.btServicios.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        resources.ApplyResources(Me.btServicios, "btServicios")
        Me.btServicios.Name = "btServicios"
        Me.btServicios.UseVisualStyleBackColor = False
        '
        'btPackServicios
        '
        Me.btPackServicios.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        resources.ApplyResources(Me.btPackServicios, "btPackServicios")
        Me.btPackServicios.Name = "btPackServicios"
        Me.btPackServicios.UseVisualStyleBackColor = False
        '
        'btProductos
        '
        Me.btProductos.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        resources.ApplyResources(Me.btProductos, "btProductos")
        Me.btProductos.Name = "btProductos"
        Me.btProductos.UseVisualStyleBackColor = False
        '
        'btEmpleados
        '
        Me.btEmpleados.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        resources.ApplyResources(Me.btEmpleados, "btEmpleados")
        Me.btEmpleados.Name = "btEmpleados"
        Me.btEmpleados.UseVisualStyleBackColor = False
        '
        'btClientes
        '
        Me.btClientes.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        resources.ApplyResources(Me.btClientes, "btClientes")
        Me.btClientes.Name = "btClientes"
        Me.btClientes.UseVisualStyleBackColor = False
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Name = "Label2"
        '
        'cmd_Salir
        '
        Me.cmd_Salir.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.cmd_Salir, "cmd_Salir")
        Me.cmd_Salir.Name = "cmd_Salir"
        Me.cmd_Salir.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DarkGray
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Controls.Add(Me.lbl_Telefonos)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Name = "Label1"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.Name = "Label6"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.Name = "Label5"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'lbl_Telefonos
        '
        resources.ApplyResources(Me.lbl_Telefonos, "lbl_Telefonos")
        Me.lbl_Telefonos.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lbl_Telefonos.Name = "lbl_Telefonos"
        '
        'fr_SeparacionH3
        '
        Me.fr_SeparacionH3.BackColor = System.Drawing.Color.WhiteSmoke
        resources.ApplyResources(Me.fr_SeparacionH3, "fr_SeparacionH3")
        Me.fr_SeparacionH3.Name = "fr_SeparacionH3"
        '
        'fr_SeparacionV
        '
        Me.fr_SeparacionV.BackColor = System.Drawing.Color.WhiteSmoke
        resources.ApplyResources(Me.fr_SeparacionV, "fr_SeparacionV")
        Me.fr_SeparacionV.Name = "fr_SeparacionV"
        '
        'fr_SeparacionH1
        '
        Me.fr_SeparacionH1.BackColor = System.Drawing.Color.WhiteSmoke
        resources.ApplyResources(Me.fr_SeparacionH1, "fr_SeparacionH1")
        Me.fr_SeparacionH1.Name = "fr_SeparacionH1"
        '
        'lblInfo_bandera
        '
        resources.ApplyResources(Me.lblInfo_bandera, "lblInfo_bandera")
        Me.lblInfo_bandera.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblInfo_bandera.Name = "lblInfo_bandera"
        '
        'LblInfo_Zoom1
        '
        resources.ApplyResources(Me.LblInfo_Zoom1, "LblInfo_Zoom1")
        Me.LblInfo_Zoom1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LblInfo_Zoom1.Name = "LblInfo_Zoom1"
        '
        'LblInfo_Zoom4
        '
        resources.ApplyResources(Me.LblInfo_Zoom4, "LblInfo_Zoom4")
        Me.LblInfo_Zoom4.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LblInfo_Zoom4.Name = "LblInfo_Zoom4"
        '
        'LblInfo_Zoom3
        '
        resources.ApplyResources(Me.LblInfo_Zoom3, "LblInfo_Zoom3")
        Me.LblInfo_Zoom3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LblInfo_Zoom3.Name = "LblInfo_Zoom3"
        '
        'LblInfo_Zoom2
        '
        resources.ApplyResources(Me.LblInfo_Zoom2, "LblInfo_Zoom2")
        Me.LblInfo_Zoom2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LblInfo_Zoom2.Name = "LblInfo_Zoom2"
        '
        'tmrIdiomas
        '
        Me.tmrIdiomas.Interval = 3000
        '
        'NotifyIcon1
        '
        resources.ApplyResources(Me.NotifyIcon1, "NotifyIcon1")
        '
        'lblDll
        '
        resources.ApplyResources(Me.lblDll, "lblDll")
        Me.lblDll.Name = "lblDll"
        '
        'frm_Principal
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.fr_cabecera)
        Me.Name = "frm_Principal"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.fr_cabecera.ResumeLayout(False)
        Me.fr_cabecera.PerformLayout()
        Me.Frame4.ResumeLayout(False)
        CType(Me.Bandera, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frHijo.ResumeLayout(False)
        Me.frHijo.PerformLayout()
        Me.fr_menu.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents fr_cabecera As System.Windows.Forms.Panel
    Friend WithEvents Bandera As System.Windows.Forms.PictureBox
    Friend WithEvents lblTitulo As System.Windows.Forms.Label
    Friend WithEvents frHijo As System.Windows.Forms.Panel
    Friend WithEvents fr_SeparacionH1 As System.Windows.Forms.Panel
    Friend WithEvents ImagenTitulo As System.Windows.Forms.Button
    Friend WithEvents LblInfo_Zoom1 As System.Windows.Forms.Label
    Friend WithEvents LblInfo_Zoom4 As System.Windows.Forms.Label
    Friend WithEvents LblInfo_Zoom3 As System.Windows.Forms.Label
    Friend WithEvents LblInfo_Zoom2 As System.Windows.Forms.Label
    Friend WithEvents lblInfo_bandera As System.Windows.Forms.Label
    Friend WithEvents tmrIdiomas As System.Windows.Forms.Timer
    Friend WithEvents Frame4 As System.Windows.Forms.Panel
    Friend WithEvents lbIdiomas As System.Windows.Forms.ListBox
    Friend WithEvents fr_Zoom4 As System.Windows.Forms.Button
    Friend WithEvents fr_Zoom3 As System.Windows.Forms.Button
    Friend WithEvents fr_Zoom2 As System.Windows.Forms.Button
    Friend WithEvents fr_Zoom1 As System.Windows.Forms.Button
    Friend WithEvents fr_menu As System.Windows.Forms.Panel
    Friend WithEvents btFormasPago As System.Windows.Forms.Button
    Friend WithEvents btSecciones As System.Windows.Forms.Button
    Friend WithEvents btProveedores As System.Windows.Forms.Button
    Friend WithEvents btServicios As System.Windows.Forms.Button
    Friend WithEvents btPackServicios As System.Windows.Forms.Button
    Friend WithEvents btProductos As System.Windows.Forms.Button
    Friend WithEvents btEmpleados As System.Windows.Forms.Button
    Friend WithEvents btClientes As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmd_Salir As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_Telefonos As System.Windows.Forms.Label
    Friend WithEvents fr_SeparacionH3 As System.Windows.Forms.Panel
    Friend WithEvents fr_SeparacionV As System.Windows.Forms.Panel
    Friend WithEvents btArreglos As System.Windows.Forms.Button
    Friend WithEvents btColores As System.Windows.Forms.Button
    Friend WithEvents btTallas As System.Windows.Forms.Button
    Friend WithEvents btTalleres As System.Windows.Forms.Button
    Friend WithEvents btMarcas As System.Windows.Forms.Button
    Friend WithEvents btPackSpa As System.Windows.Forms.Button
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents btnTemporadas As System.Windows.Forms.Button
    Friend WithEvents btGeneros As System.Windows.Forms.Button
    Friend WithEvents btAutores As System.Windows.Forms.Button
    Friend WithEvents btLenguas As System.Windows.Forms.Button
    Friend WithEvents btEditoriales As System.Windows.Forms.Button
    Friend WithEvents bt_razas As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents cmdAsistenteIA As Button
    Friend WithEvents lblDll As Label
End Class
