Partial Class CreateMaterialMasterForm_Mod
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TxtPrice As System.Windows.Forms.TextBox
    Friend WithEvents LblSku As System.Windows.Forms.Label
    Friend WithEvents LblPrice As System.Windows.Forms.Label
    Friend WithEvents CmbClasification As System.Windows.Forms.ComboBox
    Friend WithEvents TxtSku As System.Windows.Forms.TextBox
    Friend WithEvents LblClasification As System.Windows.Forms.Label
    Friend WithEvents CmbState As System.Windows.Forms.ComboBox
    Friend WithEvents LblSku2 As System.Windows.Forms.Label
    Friend WithEvents LblState As System.Windows.Forms.Label
    Friend WithEvents TxtDescription As System.Windows.Forms.TextBox
    Friend WithEvents TxtSku2 As System.Windows.Forms.TextBox
    Friend WithEvents LblDescription As System.Windows.Forms.Label
    Friend WithEvents CmbMaterialType As System.Windows.Forms.ComboBox
    Friend WithEvents LblMaterialType As System.Windows.Forms.Label
    Friend WithEvents LblShelfLife As System.Windows.Forms.Label
    Friend WithEvents TxtShelfLife As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GbExcessQualityControl As System.Windows.Forms.GroupBox
    Friend WithEvents txtTolerancia As System.Windows.Forms.TextBox
    Friend WithEvents CmbInitialState As System.Windows.Forms.ComboBox
    Friend WithEvents LblInitialState As System.Windows.Forms.Label
    Friend WithEvents LblTolerance As System.Windows.Forms.Label
    Friend WithEvents GbInventoryControl As System.Windows.Forms.GroupBox
    Friend WithEvents ChbSerial As System.Windows.Forms.CheckBox
    Friend WithEvents ChbWeight As System.Windows.Forms.CheckBox
    Friend WithEvents ChbLot As System.Windows.Forms.CheckBox
    Friend WithEvents ChbEndDate As System.Windows.Forms.CheckBox
    Friend WithEvents ChbCreateDate As System.Windows.Forms.CheckBox
    Friend WithEvents GbUnitMeasure As System.Windows.Forms.GroupBox
    Friend WithEvents TxtPacking As System.Windows.Forms.TextBox
    Friend WithEvents LblPacking As System.Windows.Forms.Label
    Friend WithEvents CmbOutUnity As System.Windows.Forms.ComboBox
    Friend WithEvents CmbInUnity As System.Windows.Forms.ComboBox
    Friend WithEvents LblEntryUnity As System.Windows.Forms.Label
    Friend WithEvents LblOutUnity As System.Windows.Forms.Label
    Friend WithEvents CmbPackageUnity As System.Windows.Forms.ComboBox
    Friend WithEvents CmbManageUnity As System.Windows.Forms.ComboBox
    Friend WithEvents LblManageUnity As System.Windows.Forms.Label
    Friend WithEvents LblPackageUnity As System.Windows.Forms.Label
    Friend WithEvents GbInventoryLevel As System.Windows.Forms.GroupBox
    Friend WithEvents LblStockMin As System.Windows.Forms.Label
    Friend WithEvents TxtPickingMax As System.Windows.Forms.TextBox
    Friend WithEvents TxtStockMin As System.Windows.Forms.TextBox
    Friend WithEvents LblPickingMax As System.Windows.Forms.Label
    Friend WithEvents LblStockMax As System.Windows.Forms.Label
    Friend WithEvents LblPickingMin As System.Windows.Forms.Label
    Friend WithEvents TxtStockMax As System.Windows.Forms.TextBox
    Friend WithEvents TxtPickingMin As System.Windows.Forms.TextBox
    Friend WithEvents tpCaracteristicas As TabPage
    Friend WithEvents CCLDatagridControlCaracteristicas As TorreVo.CCLDatagridControl
    Friend WithEvents tpUnidadMedida As TabPage
    'Requerido por el Diseñador de Windows Forms: crea los controles declarados y los dispone.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel() : Me.LblTitle = New System.Windows.Forms.Label() : Me.lblMensaje = New System.Windows.Forms.Label()
        Me.BtnSave = New System.Windows.Forms.Button() : Me.BtnClose = New System.Windows.Forms.Button()
        Me.GbFrm = New System.Windows.Forms.GroupBox() : Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblSku = New System.Windows.Forms.Label() : Me.TxtSku = New System.Windows.Forms.TextBox() : Me.LblSku2 = New System.Windows.Forms.Label() : Me.TxtSku2 = New System.Windows.Forms.TextBox()
        Me.LblDescription = New System.Windows.Forms.Label() : Me.TxtDescription = New System.Windows.Forms.TextBox()
        Me.LblMaterialType = New System.Windows.Forms.Label() : Me.CmbMaterialType = New System.Windows.Forms.ComboBox() : Me.LblState = New System.Windows.Forms.Label() : Me.CmbState = New System.Windows.Forms.ComboBox()
        Me.LblClasification = New System.Windows.Forms.Label() : Me.CmbClasification = New System.Windows.Forms.ComboBox() : Me.LblPrice = New System.Windows.Forms.Label() : Me.TxtPrice = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label() : Me.CmbCategory = New TorreVo.CCLComboBoxTreeViewControl() : Me.LblShelfLife = New System.Windows.Forms.Label() : Me.TxtShelfLife = New System.Windows.Forms.TextBox()
        Me.LblBrand = New System.Windows.Forms.Label() : Me.CmbBrand = New System.Windows.Forms.ComboBox() : Me.LblProvider = New System.Windows.Forms.Label() : Me.CmbProvider = New System.Windows.Forms.ComboBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl() : Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GbUnitMeasure = New System.Windows.Forms.GroupBox() : Me.LblManageUnity = New System.Windows.Forms.Label() : Me.CmbManageUnity = New System.Windows.Forms.ComboBox()
        Me.LblPackageUnity = New System.Windows.Forms.Label() : Me.CmbPackageUnity = New System.Windows.Forms.ComboBox() : Me.LblPacking = New System.Windows.Forms.Label() : Me.TxtPacking = New System.Windows.Forms.TextBox()
        Me.LblEntryUnity = New System.Windows.Forms.Label() : Me.CmbInUnity = New System.Windows.Forms.ComboBox() : Me.LblOutUnity = New System.Windows.Forms.Label() : Me.CmbOutUnity = New System.Windows.Forms.ComboBox()
        Me.GbInventoryControl = New System.Windows.Forms.GroupBox() : Me.ChbLot = New System.Windows.Forms.CheckBox() : Me.ChbSerial = New System.Windows.Forms.CheckBox()
        Me.ChbWeight = New System.Windows.Forms.CheckBox() : Me.ChbEndDate = New System.Windows.Forms.CheckBox() : Me.ChbCreateDate = New System.Windows.Forms.CheckBox()
        Me.GbInventoryLevel = New System.Windows.Forms.GroupBox() : Me.LblStockMin = New System.Windows.Forms.Label() : Me.TxtStockMin = New System.Windows.Forms.TextBox() : Me.LblStockMax = New System.Windows.Forms.Label() : Me.TxtStockMax = New System.Windows.Forms.TextBox()
        Me.LblPickingMin = New System.Windows.Forms.Label() : Me.TxtPickingMin = New System.Windows.Forms.TextBox() : Me.LblPickingMax = New System.Windows.Forms.Label() : Me.TxtPickingMax = New System.Windows.Forms.TextBox()
        Me.GbExcessQualityControl = New System.Windows.Forms.GroupBox() : Me.LblInitialState = New System.Windows.Forms.Label() : Me.CmbInitialState = New System.Windows.Forms.ComboBox()
        Me.LblTolerance = New System.Windows.Forms.Label() : Me.txtTolerancia = New System.Windows.Forms.TextBox()
        Me.tpUnidadMedida = New System.Windows.Forms.TabPage() : Me.CCLDatagridControlUnidadMedida = New TorreVo.CCLDatagridControl()
        Me.tpCaracteristicas = New System.Windows.Forms.TabPage() : Me.CCLDatagridControlCaracteristicas = New TorreVo.CCLDatagridControl()
        Me.tpMaximosMinimos = New System.Windows.Forms.TabPage() : Me.CCLDatagridControlMaximosMinimos = New TorreVo.CCLDatagridControl()
        Me.tpItemInboundWorks = New System.Windows.Forms.TabPage() : Me.CclDatagridControlItemInboundWorks = New TorreVo.CCLDatagridControl()
        Me.tpComponentes = New System.Windows.Forms.TabPage() : Me.CCLDatagridControlComponentes = New TorreVo.CCLDatagridControl()
        Me.tpInventario = New System.Windows.Forms.TabPage() : Me.CCLDatagridControlInventario = New TorreVo.CCLDatagridControl()
        Me.tpMovimiento = New System.Windows.Forms.TabPage() : Me.CCLDatagridControlMovimiento = New TorreVo.CCLDatagridControl()
        Me.tpAuditoria = New System.Windows.Forms.TabPage() : Me.CCLDatagridControlAuditoria = New TorreVo.CCLDatagridControl()
        Me.tpConfiguracionInventario = New System.Windows.Forms.TabPage() : Me.CCLDatagridControlConfiguracionInventario = New TorreVo.CCLDatagridControl()
        Me.SuspendLayout()
        '
        'Panel2: title, message and the Save / Close buttons
        '
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Size = New System.Drawing.Size(1000, 48)
        Me.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.LblTitle, Me.lblMensaje, Me.BtnSave, Me.BtnClose})
        Me.LblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblTitle.Location = New System.Drawing.Point(12, 12) : Me.LblTitle.Size = New System.Drawing.Size(420, 24)
        Me.lblMensaje.Location = New System.Drawing.Point(440, 16) : Me.lblMensaje.Size = New System.Drawing.Size(300, 18) : Me.lblMensaje.ForeColor = System.Drawing.Color.Red
        Me.BtnSave.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.BtnSave.Location = New System.Drawing.Point(796, 10) : Me.BtnSave.Size = New System.Drawing.Size(95, 28) : Me.BtnSave.Name = "BtnSave"
        Me.BtnClose.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.BtnClose.Location = New System.Drawing.Point(897, 10) : Me.BtnClose.Size = New System.Drawing.Size(95, 28) : Me.BtnClose.Name = "BtnClose"
        '
        'GbFrm / TableLayoutPanel1: the item's header, two label-field pairs a row
        '
        Me.GbFrm.Dock = System.Windows.Forms.DockStyle.Top
        Me.GbFrm.Size = New System.Drawing.Size(1000, 210)
        Me.GbFrm.Controls.Add(Me.TableLayoutPanel1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowCount = 6
        Dim Header As System.Windows.Forms.Control(,) = {{Me.LblSku, Me.TxtSku, Me.LblSku2, Me.TxtSku2}, {Me.LblDescription, Me.TxtDescription, Nothing, Nothing},
                                                         {Me.LblMaterialType, Me.CmbMaterialType, Me.LblState, Me.CmbState}, {Me.LblClasification, Me.CmbClasification, Me.LblPrice, Me.TxtPrice},
                                                         {Me.Label1, Me.CmbCategory, Me.LblShelfLife, Me.TxtShelfLife}, {Me.LblBrand, Me.CmbBrand, Me.LblProvider, Me.CmbProvider}}
        For Row As Integer = 0 To 5
            Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
            For Col As Integer = 0 To 3
                If Header(Row, Col) Is Nothing Then Continue For
                Header(Row, Col).Dock = System.Windows.Forms.DockStyle.Fill
                Me.TableLayoutPanel1.Controls.Add(Header(Row, Col), Col, Row)
            Next
        Next
        Me.TableLayoutPanel1.SetColumnSpan(Me.TxtDescription, 3)
        Me.TxtSku.Name = "TxtSku" : Me.TxtSku2.Name = "TxtSku2" : Me.TxtDescription.Name = "TxtDescription" : Me.TxtPrice.Name = "TxtPrice" : Me.TxtShelfLife.Name = "TxtShelfLife"
        Me.CmbMaterialType.Name = "CmbMaterialType" : Me.CmbState.Name = "CmbState" : Me.CmbClasification.Name = "CmbClasification" : Me.CmbCategory.Name = "CmbCategory"
        Me.CmbBrand.Name = "CmbBrand" : Me.CmbProvider.Name = "CmbProvider"
        Me.TxtSku.MaxLength = 50 : Me.TxtSku2.MaxLength = 50 : Me.TxtDescription.MaxLength = 200
        '
        'TabPage1: units, inventory control, inventory levels and quality control
        '
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Controls.AddRange(New System.Windows.Forms.Control() {Me.GbUnitMeasure, Me.GbInventoryControl, Me.GbInventoryLevel, Me.GbExcessQualityControl})
        Me.GbUnitMeasure.Location = New System.Drawing.Point(8, 8) : Me.GbUnitMeasure.Size = New System.Drawing.Size(560, 120)
        Me.GbInventoryControl.Location = New System.Drawing.Point(576, 8) : Me.GbInventoryControl.Size = New System.Drawing.Size(300, 120)
        Me.GbInventoryLevel.Location = New System.Drawing.Point(8, 136) : Me.GbInventoryLevel.Size = New System.Drawing.Size(560, 84)
        Me.GbExcessQualityControl.Location = New System.Drawing.Point(576, 136) : Me.GbExcessQualityControl.Size = New System.Drawing.Size(300, 84)
        Dim Fields As System.Windows.Forms.Control() = {Me.LblManageUnity, Me.CmbManageUnity, Me.LblPackageUnity, Me.CmbPackageUnity, Me.LblEntryUnity, Me.CmbInUnity, Me.LblOutUnity, Me.CmbOutUnity, Me.LblPacking, Me.TxtPacking}
        For i As Integer = 0 To Fields.Length - 1 Step 2
            Fields(i).SetBounds(10 + (i \ 2 Mod 2) * 275, 22 + (i \ 4) * 30, 120, 22) : Fields(i + 1).SetBounds(130 + (i \ 2 Mod 2) * 275, 20 + (i \ 4) * 30, 140, 22)
        Next
        Me.GbUnitMeasure.Controls.AddRange(Fields)
        Fields = {Me.LblStockMin, Me.TxtStockMin, Me.LblStockMax, Me.TxtStockMax, Me.LblPickingMin, Me.TxtPickingMin, Me.LblPickingMax, Me.TxtPickingMax}
        For i As Integer = 0 To Fields.Length - 1 Step 2
            Fields(i).SetBounds(10 + (i \ 2 Mod 2) * 275, 22 + (i \ 4) * 30, 120, 22) : Fields(i + 1).SetBounds(130 + (i \ 2 Mod 2) * 275, 20 + (i \ 4) * 30, 140, 22)
        Next
        Me.GbInventoryLevel.Controls.AddRange(Fields)
        Fields = {Me.LblInitialState, Me.CmbInitialState, Me.LblTolerance, Me.txtTolerancia}
        For i As Integer = 0 To Fields.Length - 1 Step 2
            Fields(i).SetBounds(10, 22 + (i \ 2) * 30, 130, 22) : Fields(i + 1).SetBounds(145, 20 + (i \ 2) * 30, 145, 22)
        Next
        Me.GbExcessQualityControl.Controls.AddRange(Fields)
        Fields = {Me.ChbLot, Me.ChbSerial, Me.ChbWeight, Me.ChbEndDate, Me.ChbCreateDate}
        For i As Integer = 0 To Fields.Length - 1
            Fields(i).SetBounds(10 + (i Mod 2) * 145, 22 + (i \ 2) * 30, 140, 22)
        Next
        Me.GbInventoryControl.Controls.AddRange(Fields)
        Me.CmbManageUnity.Name = "CmbManageUnity" : Me.CmbPackageUnity.Name = "CmbPackageUnity" : Me.CmbInUnity.Name = "CmbInUnity" : Me.CmbOutUnity.Name = "CmbOutUnity" : Me.TxtPacking.Name = "TxtPacking"
        Me.TxtStockMin.Name = "TxtStockMin" : Me.TxtStockMax.Name = "TxtStockMax" : Me.TxtPickingMin.Name = "TxtPickingMin" : Me.TxtPickingMax.Name = "TxtPickingMax"
        Me.CmbInitialState.Name = "CmbInitialState" : Me.txtTolerancia.Name = "txtTolerancia"
        Me.ChbLot.Name = "ChbLot" : Me.ChbSerial.Name = "ChbSerial" : Me.ChbWeight.Name = "ChbWeight" : Me.ChbEndDate.Name = "ChbEndDate" : Me.ChbCreateDate.Name = "ChbCreateDate"
        For Each Combo As System.Windows.Forms.ComboBox In {Me.CmbMaterialType, Me.CmbState, Me.CmbClasification, Me.CmbBrand, Me.CmbProvider, Me.CmbManageUnity, Me.CmbPackageUnity, Me.CmbInUnity, Me.CmbOutUnity, Me.CmbInitialState}
            Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Next
        '
        'TabControl1: the general page, then one page a grid (named as TabControl1_Selecting expects)
        '
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Dim Pages As System.Windows.Forms.TabPage() = {Me.tpUnidadMedida, Me.tpCaracteristicas, Me.tpMaximosMinimos, Me.tpItemInboundWorks, Me.tpComponentes, Me.tpInventario, Me.tpMovimiento, Me.tpAuditoria, Me.tpConfiguracionInventario}
        Dim Grids As TorreVo.CCLDatagridControl() = {Me.CCLDatagridControlUnidadMedida, Me.CCLDatagridControlCaracteristicas, Me.CCLDatagridControlMaximosMinimos, Me.CclDatagridControlItemInboundWorks, Me.CCLDatagridControlComponentes,
                                                     Me.CCLDatagridControlInventario, Me.CCLDatagridControlMovimiento, Me.CCLDatagridControlAuditoria, Me.CCLDatagridControlConfiguracionInventario}
        Dim PageNames As String() = {"tpUnidadMedida", "tpCaracteristicas", "tpMaximosMinimos", "tpItemInboundWorks", "tpComponentes", "tpInventario", "tpMovimiento", "tpAuditoria", "tpConfiguracionInventario"}
        For i As Integer = 0 To Pages.Length - 1
            Pages(i).Name = PageNames(i)
            Grids(i).Name = "CCLDatagridControl" & PageNames(i).Substring(2)
            Grids(i).Dock = System.Windows.Forms.DockStyle.Fill
            Pages(i).Controls.Add(Grids(i))
            Me.TabControl1.Controls.Add(Pages(i))
        Next
        ' The stock page shows the columns its query gives (CCLBackgroundWorkerRunWorkerCompleted names them).
        Me.CCLDatagridControlInventario.CCLTipoAdicionColumnas = TorreVo.CCLDatagridControl.TipoAdicionColumnas.Automatico
        '
        'CreateMaterialMasterForm_Mod
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 680)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GbFrm)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "CreateMaterialMasterForm_Mod"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
    End Sub
End Class
