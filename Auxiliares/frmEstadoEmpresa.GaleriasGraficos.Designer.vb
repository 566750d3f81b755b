Partial Class frmEstadoEmpresa
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: El Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEstadoEmpresa))
        Dim ChartControlCommandGalleryItemGroup2DArea1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup2DArea = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup2DArea()
        Dim CreateAreaChartItem1 As DevExpress.XtraCharts.UI.CreateAreaChartItem = New DevExpress.XtraCharts.UI.CreateAreaChartItem()
        Dim CreateFullStackedAreaChartItem1 As DevExpress.XtraCharts.UI.CreateFullStackedAreaChartItem = New DevExpress.XtraCharts.UI.CreateFullStackedAreaChartItem()
        Dim CreateFullStackedSplineAreaChartItem1 As DevExpress.XtraCharts.UI.CreateFullStackedSplineAreaChartItem = New DevExpress.XtraCharts.UI.CreateFullStackedSplineAreaChartItem()
        Dim CreateSplineAreaChartItem1 As DevExpress.XtraCharts.UI.CreateSplineAreaChartItem = New DevExpress.XtraCharts.UI.CreateSplineAreaChartItem()
        Dim CreateStackedAreaChartItem1 As DevExpress.XtraCharts.UI.CreateStackedAreaChartItem = New DevExpress.XtraCharts.UI.CreateStackedAreaChartItem()
        Dim CreateStackedSplineAreaChartItem1 As DevExpress.XtraCharts.UI.CreateStackedSplineAreaChartItem = New DevExpress.XtraCharts.UI.CreateStackedSplineAreaChartItem()
        Dim CreateStepAreaChartItem1 As DevExpress.XtraCharts.UI.CreateStepAreaChartItem = New DevExpress.XtraCharts.UI.CreateStepAreaChartItem()
        Dim ChartControlCommandGalleryItemGroup3DArea1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup3DArea = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup3DArea()
        Dim CreateArea3DChartItem1 As DevExpress.XtraCharts.UI.CreateArea3DChartItem = New DevExpress.XtraCharts.UI.CreateArea3DChartItem()
        Dim CreateFullStackedArea3DChartItem1 As DevExpress.XtraCharts.UI.CreateFullStackedArea3DChartItem = New DevExpress.XtraCharts.UI.CreateFullStackedArea3DChartItem()
        Dim CreateFullStackedSplineArea3DChartItem1 As DevExpress.XtraCharts.UI.CreateFullStackedSplineArea3DChartItem = New DevExpress.XtraCharts.UI.CreateFullStackedSplineArea3DChartItem()
        Dim CreateSplineArea3DChartItem1 As DevExpress.XtraCharts.UI.CreateSplineArea3DChartItem = New DevExpress.XtraCharts.UI.CreateSplineArea3DChartItem()
        Dim CreateStackedArea3DChartItem1 As DevExpress.XtraCharts.UI.CreateStackedArea3DChartItem = New DevExpress.XtraCharts.UI.CreateStackedArea3DChartItem()
        Dim CreateStackedSplineArea3DChartItem1 As DevExpress.XtraCharts.UI.CreateStackedSplineArea3DChartItem = New DevExpress.XtraCharts.UI.CreateStackedSplineArea3DChartItem()
        Dim CreateStepArea3DChartItem1 As DevExpress.XtraCharts.UI.CreateStepArea3DChartItem = New DevExpress.XtraCharts.UI.CreateStepArea3DChartItem()
        Dim ChartControlCommandGalleryItemGroupPoint1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupPoint = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupPoint()
        Dim CreatePointChartItem1 As DevExpress.XtraCharts.UI.CreatePointChartItem = New DevExpress.XtraCharts.UI.CreatePointChartItem()
        Dim CreateBubbleChartItem1 As DevExpress.XtraCharts.UI.CreateBubbleChartItem = New DevExpress.XtraCharts.UI.CreateBubbleChartItem()
        Dim ChartControlCommandGalleryItemGroupFunnel1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupFunnel = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupFunnel()
        Dim CreateFunnelChartItem1 As DevExpress.XtraCharts.UI.CreateFunnelChartItem = New DevExpress.XtraCharts.UI.CreateFunnelChartItem()
        Dim CreateFunnel3DChartItem1 As DevExpress.XtraCharts.UI.CreateFunnel3DChartItem = New DevExpress.XtraCharts.UI.CreateFunnel3DChartItem()
        Dim ChartControlCommandGalleryItemGroupFinancial1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupFinancial = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupFinancial()
        Dim CreateStockChartItem1 As DevExpress.XtraCharts.UI.CreateStockChartItem = New DevExpress.XtraCharts.UI.CreateStockChartItem()
        Dim CreateCandleStickChartItem1 As DevExpress.XtraCharts.UI.CreateCandleStickChartItem = New DevExpress.XtraCharts.UI.CreateCandleStickChartItem()
        Dim ChartControlCommandGalleryItemGroupRadar1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupRadar = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupRadar()
        Dim CreateRadarPointChartItem1 As DevExpress.XtraCharts.UI.CreateRadarPointChartItem = New DevExpress.XtraCharts.UI.CreateRadarPointChartItem()
        Dim CreateRadarLineChartItem1 As DevExpress.XtraCharts.UI.CreateRadarLineChartItem = New DevExpress.XtraCharts.UI.CreateRadarLineChartItem()
        Dim CreateRadarAreaChartItem1 As DevExpress.XtraCharts.UI.CreateRadarAreaChartItem = New DevExpress.XtraCharts.UI.CreateRadarAreaChartItem()
        Dim CreateScatterRadarLineChartItem1 As DevExpress.XtraCharts.UI.CreateScatterRadarLineChartItem = New DevExpress.XtraCharts.UI.CreateScatterRadarLineChartItem()
        Dim ChartControlCommandGalleryItemGroupPolar1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupPolar = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupPolar()
        Dim CreatePolarPointChartItem1 As DevExpress.XtraCharts.UI.CreatePolarPointChartItem = New DevExpress.XtraCharts.UI.CreatePolarPointChartItem()
        Dim CreatePolarLineChartItem1 As DevExpress.XtraCharts.UI.CreatePolarLineChartItem = New DevExpress.XtraCharts.UI.CreatePolarLineChartItem()
        Dim CreatePolarAreaChartItem1 As DevExpress.XtraCharts.UI.CreatePolarAreaChartItem = New DevExpress.XtraCharts.UI.CreatePolarAreaChartItem()
        Dim CreateScatterPolarLineChartItem1 As DevExpress.XtraCharts.UI.CreateScatterPolarLineChartItem = New DevExpress.XtraCharts.UI.CreateScatterPolarLineChartItem()
        Dim ChartControlCommandGalleryItemGroupRange1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupRange = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupRange()
        Dim CreateRangeBarChartItem1 As DevExpress.XtraCharts.UI.CreateRangeBarChartItem = New DevExpress.XtraCharts.UI.CreateRangeBarChartItem()
        Dim CreateSideBySideRangeBarChartItem1 As DevExpress.XtraCharts.UI.CreateSideBySideRangeBarChartItem = New DevExpress.XtraCharts.UI.CreateSideBySideRangeBarChartItem()
        Dim CreateRangeAreaChartItem1 As DevExpress.XtraCharts.UI.CreateRangeAreaChartItem = New DevExpress.XtraCharts.UI.CreateRangeAreaChartItem()
        Dim CreateRangeArea3DChartItem1 As DevExpress.XtraCharts.UI.CreateRangeArea3DChartItem = New DevExpress.XtraCharts.UI.CreateRangeArea3DChartItem()
        Dim ChartControlCommandGalleryItemGroupGantt1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupGantt = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupGantt()
        Dim CreateGanttChartItem1 As DevExpress.XtraCharts.UI.CreateGanttChartItem = New DevExpress.XtraCharts.UI.CreateGanttChartItem()
        Dim CreateSideBySideGanttChartItem1 As DevExpress.XtraCharts.UI.CreateSideBySideGanttChartItem = New DevExpress.XtraCharts.UI.CreateSideBySideGanttChartItem()
        Dim SkinPaddingEdges28 As DevExpress.Skins.SkinPaddingEdges = New DevExpress.Skins.SkinPaddingEdges()
        Dim SkinPaddingEdges29 As DevExpress.Skins.SkinPaddingEdges = New DevExpress.Skins.SkinPaddingEdges()
        Dim ChartControlCommandGalleryItemGroup2DColumn1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup2DColumn = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup2DColumn()
        Dim CreateBarChartItem1 As DevExpress.XtraCharts.UI.CreateBarChartItem = New DevExpress.XtraCharts.UI.CreateBarChartItem()
        Dim CreateFullStackedBarChartItem1 As DevExpress.XtraCharts.UI.CreateFullStackedBarChartItem = New DevExpress.XtraCharts.UI.CreateFullStackedBarChartItem()
        Dim CreateSideBySideFullStackedBarChartItem1 As DevExpress.XtraCharts.UI.CreateSideBySideFullStackedBarChartItem = New DevExpress.XtraCharts.UI.CreateSideBySideFullStackedBarChartItem()
        Dim CreateSideBySideStackedBarChartItem1 As DevExpress.XtraCharts.UI.CreateSideBySideStackedBarChartItem = New DevExpress.XtraCharts.UI.CreateSideBySideStackedBarChartItem()
        Dim CreateStackedBarChartItem1 As DevExpress.XtraCharts.UI.CreateStackedBarChartItem = New DevExpress.XtraCharts.UI.CreateStackedBarChartItem()
        Dim ChartControlCommandGalleryItemGroup3DColumn1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup3DColumn = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup3DColumn()
        Dim CreateBar3DChartItem1 As DevExpress.XtraCharts.UI.CreateBar3DChartItem = New DevExpress.XtraCharts.UI.CreateBar3DChartItem()
        Dim CreateFullStackedBar3DChartItem1 As DevExpress.XtraCharts.UI.CreateFullStackedBar3DChartItem = New DevExpress.XtraCharts.UI.CreateFullStackedBar3DChartItem()
        Dim CreateManhattanBarChartItem1 As DevExpress.XtraCharts.UI.CreateManhattanBarChartItem = New DevExpress.XtraCharts.UI.CreateManhattanBarChartItem()
        Dim CreateSideBySideFullStackedBar3DChartItem1 As DevExpress.XtraCharts.UI.CreateSideBySideFullStackedBar3DChartItem = New DevExpress.XtraCharts.UI.CreateSideBySideFullStackedBar3DChartItem()
        Dim CreateSideBySideStackedBar3DChartItem1 As DevExpress.XtraCharts.UI.CreateSideBySideStackedBar3DChartItem = New DevExpress.XtraCharts.UI.CreateSideBySideStackedBar3DChartItem()
        Dim CreateStackedBar3DChartItem1 As DevExpress.XtraCharts.UI.CreateStackedBar3DChartItem = New DevExpress.XtraCharts.UI.CreateStackedBar3DChartItem()
        Dim ChartControlCommandGalleryItemGroupCylinderColumn1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupCylinderColumn = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupCylinderColumn()
        Dim CreateCylinderBar3DChartItem1 As DevExpress.XtraCharts.UI.CreateCylinderBar3DChartItem = New DevExpress.XtraCharts.UI.CreateCylinderBar3DChartItem()
        Dim CreateCylinderFullStackedBar3DChartItem1 As DevExpress.XtraCharts.UI.CreateCylinderFullStackedBar3DChartItem = New DevExpress.XtraCharts.UI.CreateCylinderFullStackedBar3DChartItem()
        Dim CreateCylinderManhattanBarChartItem1 As DevExpress.XtraCharts.UI.CreateCylinderManhattanBarChartItem = New DevExpress.XtraCharts.UI.CreateCylinderManhattanBarChartItem()
        Dim CreateCylinderSideBySideFullStackedBar3DChartItem1 As DevExpress.XtraCharts.UI.CreateCylinderSideBySideFullStackedBar3DChartItem = New DevExpress.XtraCharts.UI.CreateCylinderSideBySideFullStackedBar3DChartItem()
        Dim CreateCylinderSideBySideStackedBar3DChartItem1 As DevExpress.XtraCharts.UI.CreateCylinderSideBySideStackedBar3DChartItem = New DevExpress.XtraCharts.UI.CreateCylinderSideBySideStackedBar3DChartItem()
        Dim CreateCylinderStackedBar3DChartItem1 As DevExpress.XtraCharts.UI.CreateCylinderStackedBar3DChartItem = New DevExpress.XtraCharts.UI.CreateCylinderStackedBar3DChartItem()
        Dim ChartControlCommandGalleryItemGroupConeColumn1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupConeColumn = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupConeColumn()
        Dim CreateConeBar3DChartItem1 As DevExpress.XtraCharts.UI.CreateConeBar3DChartItem = New DevExpress.XtraCharts.UI.CreateConeBar3DChartItem()
        Dim CreateConeFullStackedBar3DChartItem1 As DevExpress.XtraCharts.UI.CreateConeFullStackedBar3DChartItem = New DevExpress.XtraCharts.UI.CreateConeFullStackedBar3DChartItem()
        Dim CreateConeManhattanBarChartItem1 As DevExpress.XtraCharts.UI.CreateConeManhattanBarChartItem = New DevExpress.XtraCharts.UI.CreateConeManhattanBarChartItem()
        Dim CreateConeSideBySideFullStackedBar3DChartItem1 As DevExpress.XtraCharts.UI.CreateConeSideBySideFullStackedBar3DChartItem = New DevExpress.XtraCharts.UI.CreateConeSideBySideFullStackedBar3DChartItem()
        Dim CreateConeSideBySideStackedBar3DChartItem1 As DevExpress.XtraCharts.UI.CreateConeSideBySideStackedBar3DChartItem = New DevExpress.XtraCharts.UI.CreateConeSideBySideStackedBar3DChartItem()
        Dim CreateConeStackedBar3DChartItem1 As DevExpress.XtraCharts.UI.CreateConeStackedBar3DChartItem = New DevExpress.XtraCharts.UI.CreateConeStackedBar3DChartItem()
        Dim ChartControlCommandGalleryItemGroupPyramidColumn1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupPyramidColumn = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupPyramidColumn()
        Dim CreatePyramidBar3DChartItem1 As DevExpress.XtraCharts.UI.CreatePyramidBar3DChartItem = New DevExpress.XtraCharts.UI.CreatePyramidBar3DChartItem()
        Dim CreatePyramidFullStackedBar3DChartItem1 As DevExpress.XtraCharts.UI.CreatePyramidFullStackedBar3DChartItem = New DevExpress.XtraCharts.UI.CreatePyramidFullStackedBar3DChartItem()
        Dim CreatePyramidManhattanBarChartItem1 As DevExpress.XtraCharts.UI.CreatePyramidManhattanBarChartItem = New DevExpress.XtraCharts.UI.CreatePyramidManhattanBarChartItem()
        Dim CreatePyramidSideBySideFullStackedBar3DChartItem1 As DevExpress.XtraCharts.UI.CreatePyramidSideBySideFullStackedBar3DChartItem = New DevExpress.XtraCharts.UI.CreatePyramidSideBySideFullStackedBar3DChartItem()
        Dim CreatePyramidSideBySideStackedBar3DChartItem1 As DevExpress.XtraCharts.UI.CreatePyramidSideBySideStackedBar3DChartItem = New DevExpress.XtraCharts.UI.CreatePyramidSideBySideStackedBar3DChartItem()
        Dim CreatePyramidStackedBar3DChartItem1 As DevExpress.XtraCharts.UI.CreatePyramidStackedBar3DChartItem = New DevExpress.XtraCharts.UI.CreatePyramidStackedBar3DChartItem()
        CreateAreaChartItem1.Caption = "Área"
        CreateAreaChartItem1.Description = "Insertar un gráfico de área." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Los gráficos de área resalt" & _
    "an las diferencias entre distintos conjuntos de datos durante un periodo de tiem" & _
    "po." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    "
        CreateAreaChartItem1.Hint = "Insertar un gráfico de área." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Los gráficos de área resalta" & _
    "n las diferencias entre distintos conjuntos de datos durante un periodo de tiempo" & _
    "." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    "
        CreateFullStackedAreaChartItem1.Caption = "Área Apliada 100%"
        CreateFullStackedAreaChartItem1.Description = "Muestra la tendencia del porcentaje cada valor contribuye a través del tiempo o de" & _
    " categorías ordenadas." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se emplea para resaltar la tendencia en pr" & _
    "oporción a cada serie." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    "
        CreateFullStackedAreaChartItem1.Hint = "Muestra la tendencia del porcentaje cada valor contribuye a través del tiempo o de" & _
    " categorías ordenadas." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se emplea para resaltar la tendencia en pr" & _
    "oporción a cada serie." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    "
        CreateFullStackedSplineAreaChartItem1.Caption = "Área de Contorno Apilado 100%"
        CreateFullStackedSplineAreaChartItem1.Description = "Comportamiento similar a un gráfico de Área Apilada 100%, pero traza una línea a tr" & _
    "avés de cada punto en una serie ."
        CreateFullStackedSplineAreaChartItem1.Hint = "Comportamiento similar a un gráfico de Área Apilada 100%, pero traza una línea a tr" & _
    "avés de cada punto en una serie ."
        CreateSplineAreaChartItem1.Caption = "Contorno Área"
        CreateSplineAreaChartItem1.Description = "Comportamiento similar a un gráfico de Área , pero traza una línea a través de cad" & _
    "a punto en una serie ."
        CreateSplineAreaChartItem1.Hint = "Comportamiento similar a un gráfico de Área , pero traza una línea a través de cad" & _
    "a punto en una serie ."
        CreateStackedAreaChartItem1.Caption = "Área de Contorno"
        CreateStackedAreaChartItem1.Description = "Mostrar la tendencia de la contribución de cada valor a travñes del tiempo y las c" & _
    "ategorías." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se emplea para resaltar las tendencias en los totales a tr" & _
    "avés de las series para una categoría." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    "
        CreateStackedAreaChartItem1.Hint = "Mostrar la tendencia de la contribución de cada valor a travñes del tiempo y las c" & _
    "ategorías." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se emplea para resaltar las tendencias en los totales a tr" & _
    "avés de las series para una categoría." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    "
        CreateStackedSplineAreaChartItem1.Caption = "Área de Contorno Apilado"
        CreateStackedSplineAreaChartItem1.Description = "Comportamiento similar a un gráfico de Área Apilada, pero traza una línea a través " & _
    "de cada punto en una serie ."
        CreateStackedSplineAreaChartItem1.Hint = "Comportamiento similar a un gráfico de Área Apilada, pero traza una línea a través " & _
    "de cada punto en una serie ."
        CreateStepAreaChartItem1.Caption = "Área de Escalón"
        CreateStepAreaChartItem1.Description = "Muestra hasta que punto los valores cambian en relación a distintos puntos de la mi" & _
    "sma serie"
        CreateStepAreaChartItem1.Hint = "Muestra hasta que punto los valores cambian en relación a distintos puntos de la mi" & _
    "sma serie"
        ChartControlCommandGalleryItemGroup2DArea1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CreateAreaChartItem1, CreateFullStackedAreaChartItem1, CreateFullStackedSplineAreaChartItem1, CreateSplineAreaChartItem1, CreateStackedAreaChartItem1, CreateStackedSplineAreaChartItem1, CreateStepAreaChartItem1})
        CreateArea3DChartItem1.Caption = "Área 3D"
        CreateArea3DChartItem1.Description = resources.GetString("CreateArea3DChartItem1.Description")
        CreateArea3DChartItem1.Hint = resources.GetString("CreateArea3DChartItem1.Hint")
        CreateFullStackedArea3DChartItem1.Caption = "Área Apliada3D 100%"
        CreateFullStackedArea3DChartItem1.Description = resources.GetString("CreateFullStackedArea3DChartItem1.Description")
        CreateFullStackedArea3DChartItem1.Hint = resources.GetString("CreateFullStackedArea3DChartItem1.Hint")
        CreateFullStackedSplineArea3DChartItem1.Caption = "Área de Contorno Apilado 3D 100%"
        CreateFullStackedSplineArea3DChartItem1.Description = "Comportamiento similar a un gráfico de Área Apilada 100% en 3D, pero traza una líne" & _
    "a a través de cada punto de los datos."
        CreateFullStackedSplineArea3DChartItem1.Hint = "Comportamiento similar a un gráfico de Área Apilada 100% en 3D, pero traza una líne" & _
    "a a través de cada punto de los datos."
        CreateSplineArea3DChartItem1.Caption = "Área de Contorno en 3D"
        CreateSplineArea3DChartItem1.Description = "Comportamiento similar a un gráfico de Área 3D, pero tramando una curva con los punt" & _
    "os de cada serie."
        CreateSplineArea3DChartItem1.Hint = "Comportamiento similar a un gráfico de Área 3D, pero tramando una curva con los punt" & _
    "os de cada serie."
        CreateStackedArea3DChartItem1.Caption = "Área Apilada en 3D"
        CreateStackedArea3DChartItem1.Description = "Muestra una serie de áreas en un gráfico, para que cada valor de cada punto de datos" & _
    " se agrega con los valores de datos subyacentes."
        CreateStackedArea3DChartItem1.Hint = "Muestra una serie de áreas en un gráfico, para que cada valor de cada punto de datos" & _
    " se agrega con los valores de datos subyacentes."
        CreateStackedSplineArea3DChartItem1.Caption = "Área de Contorno Apilado en 3D"
        CreateStackedSplineArea3DChartItem1.Description = "Comportamiento similar a un gráfico de Área Apilada en 3D, pero traza una línea a tra" & _
    "vés de cada punto en una serie ."
        CreateStackedSplineArea3DChartItem1.Hint = "Comportamiento similar a un gráfico de Área Apilada en 3D, pero traza una línea a tra" & _
    "vés de cada punto en una serie ."
        CreateStepArea3DChartItem1.Caption = "Área de Escalones en 3D"
        CreateStepArea3DChartItem1.Description = "Muestra hasta que punto los valores cambian en relación a distintos puntos en la mis" & _
    "ma serie"
        CreateStepArea3DChartItem1.Hint = "Muestra hasta que punto los valores cambian en relación a distintos puntos en la mis" & _
    "ma serie"
        ChartControlCommandGalleryItemGroup3DArea1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CreateArea3DChartItem1, CreateFullStackedArea3DChartItem1, CreateFullStackedSplineArea3DChartItem1, CreateSplineArea3DChartItem1, CreateStackedArea3DChartItem1, CreateStackedSplineArea3DChartItem1, CreateStepArea3DChartItem1})
        Me.CommandBarGalleryDropDown5.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {ChartControlCommandGalleryItemGroup2DArea1, ChartControlCommandGalleryItemGroup3DArea1})
        Me.CommandBarGalleryDropDown5.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown5.Gallery.RowCount = 4
        Me.CommandBarGalleryDropDown5.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Hide
        Me.CommandBarGalleryDropDown5.Manager = Nothing
        Me.CommandBarGalleryDropDown5.Name = "CommandBarGalleryDropDown5"
        Me.CommandBarGalleryDropDown6.Gallery.AllowFilter = False
        Me.CommandBarGalleryDropDown6.Gallery.ColumnCount = 4
        CreatePointChartItem1.Caption = "Puntos"
        CreatePointChartItem1.Description = "Concebido para mostrar puntos individuales en la misma traza del gráfico."
        CreatePointChartItem1.Hint = "Concebido para mostrar puntos individuales en la misma traza del gráfico."
        CreateBubbleChartItem1.Caption = "Burbuja"
        CreateBubbleChartItem1.Description = "Se parece a un gráfico de Dispersión, pero compara conjuntos de tres valores en l" & _
    "ugar de dos. El tercer valor indica el valor del marcador de burbuja."
        CreateBubbleChartItem1.Hint = "Se parece a un gráfico de Dispersión, pero compara conjuntos de tres valores en l" & _
    "ugar de dos. El tercer valor indica el valor del marcador de burbuja."
        ChartControlCommandGalleryItemGroupPoint1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CreatePointChartItem1, CreateBubbleChartItem1})
        CreateFunnelChartItem1.Caption = "Embudo"
        CreateFunnelChartItem1.Description = resources.GetString("CreateFunnelChartItem1.Description")
        CreateFunnelChartItem1.Hint = resources.GetString("CreateFunnelChartItem1.Hint")
        CreateFunnel3DChartItem1.Caption = "Embudo 3D"
        CreateFunnel3DChartItem1.Description = resources.GetString("CreateFunnel3DChartItem1.Description")
        CreateFunnel3DChartItem1.Hint = resources.GetString("CreateFunnel3DChartItem1.Hint")
        ChartControlCommandGalleryItemGroupFunnel1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CreateFunnelChartItem1, CreateFunnel3DChartItem1})
        CreateStockChartItem1.Caption = "Stock"
        CreateStockChartItem1.Description = resources.GetString("CreateStockChartItem1.Description")
        CreateStockChartItem1.Hint = resources.GetString("CreateStockChartItem1.Hint")
        CreateCandleStickChartItem1.Caption = "Vela"
        CreateCandleStickChartItem1.Description = resources.GetString("CreateCandleStickChartItem1.Description")
        CreateCandleStickChartItem1.Hint = resources.GetString("CreateCandleStickChartItem1.Hint")
        ChartControlCommandGalleryItemGroupFinancial1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CreateStockChartItem1, CreateCandleStickChartItem1})
        CreateRadarPointChartItem1.Caption = "Punto Radar"
        CreateRadarPointChartItem1.Description = "Mostrar puntos de dos o mas series para los mismos puntos de argumentos en una rej" & _
    "illa circular que contiene múltiples ejes donde se trazaran sus datos."
        CreateRadarPointChartItem1.Hint = "Mostrar puntos de dos o mas series para los mismos puntos de argumentos en una rej" & _
    "illa circular que contiene múltiples ejes donde se trazaran sus datos."
        CreateRadarLineChartItem1.Caption = "Línea Radar"
        CreateRadarLineChartItem1.Description = "Muestra tendencias para varias series y compara sus valores para los mismos puntos" & _
    " de argumentos en una rejilla circular que contiene múltiples ejes donde se trazaran" & _
    " sus datos."
        CreateRadarLineChartItem1.Hint = "Muestra tendencias para varias series y compara sus valores para los mismos puntos" & _
    " de argumentos en una rejilla circular que contiene múltiples ejes donde se trazaran" & _
    " sus datos."
        CreateRadarAreaChartItem1.Caption = "Área Radar"
        CreateRadarAreaChartItem1.Description = "Mostrar las series como una área rellena en una rejilla circular que contiene múlt" & _
    "iples ejes, a través de los cuales se tramará los puntos."
        CreateRadarAreaChartItem1.Hint = "Mostrar las series como una área rellena en una rejilla circular que contiene múlt" & _
    "iples ejes, a través de los cuales se tramará los puntos."
        CreateScatterRadarLineChartItem1.Caption = "Scatter Radar Line"
        CreateScatterRadarLineChartItem1.Description = resources.GetString("CreateScatterRadarLineChartItem1.Description")
        CreateScatterRadarLineChartItem1.Hint = resources.GetString("CreateScatterRadarLineChartItem1.Hint")
        ChartControlCommandGalleryItemGroupRadar1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CreateRadarPointChartItem1, CreateRadarLineChartItem1, CreateRadarAreaChartItem1, CreateScatterRadarLineChartItem1})
        CreatePolarPointChartItem1.Caption = "Punto Polar"
        CreatePolarPointChartItem1.Description = "Mostrar puntos de uno o mas series en el mismo gráfico circular basándose en los án" & _
    "gulos."
        CreatePolarPointChartItem1.Hint = "Mostrar puntos de uno o mas series en el mismo gráfico circular basándose en los án" & _
    "gulos."
        CreatePolarLineChartItem1.Caption = "Línea Polar"
        CreatePolarLineChartItem1.Description = "Mostrar tendencias para varias series y comparar sus valores para los mismos puntos" & _
    " de argumentos en un gráfico circular basándose en los ángulos."
        CreatePolarLineChartItem1.Hint = "Mostrar tendencias para varias series y comparar sus valores para los mismos puntos" & _
    " de argumentos en un gráfico circular basándose en los ángulos."
        CreatePolarAreaChartItem1.Caption = "Área Polar"
        CreatePolarAreaChartItem1.Description = "Mostrar series como zonas en un gráfico circular basándose en los ángulos."
        CreatePolarAreaChartItem1.Hint = "Mostrar series como zonas en un gráfico circular basándose en los ángulos."
        CreateScatterPolarLineChartItem1.Caption = "Dispersión Polar línea"
        CreateScatterPolarLineChartItem1.Description = resources.GetString("CreateScatterPolarLineChartItem1.Description")
        CreateScatterPolarLineChartItem1.Hint = resources.GetString("CreateScatterPolarLineChartItem1.Hint")
        ChartControlCommandGalleryItemGroupPolar1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CreatePolarPointChartItem1, CreatePolarLineChartItem1, CreatePolarAreaChartItem1, CreateScatterPolarLineChartItem1})
        CreateRangeBarChartItem1.Caption = "Rango de Columnas"
        CreateRangeBarChartItem1.Description = "Mostrar columnas verticales en el eje  Y (el eje de los valores). Cada columna repr" & _
    "esenta un rango de datos para cada valor de argumento."
        CreateRangeBarChartItem1.Hint = "Mostrar columnas verticales en el eje  Y (el eje de los valores). Cada columna repr" & _
    "esenta un rango de datos para cada valor de argumento."
        CreateSideBySideRangeBarChartItem1.Caption = "Columnas Agrupadas por Rango"
        CreateSideBySideRangeBarChartItem1.Description = "Mostrar columnas de actividad de series distintas agrupadas por sus argumentos. Cada " & _
    "columna representa un rango de datos con dos valores cada uno."
        CreateSideBySideRangeBarChartItem1.Hint = "Mostrar columnas de actividad de series distintas agrupadas por sus argumentos. Cada " & _
    "columna representa un rango de datos con dos valores cada uno."
        CreateRangeAreaChartItem1.Caption = "Área de Rango"
        CreateRangeAreaChartItem1.Description = resources.GetString("CreateRangeAreaChartItem1.Description")
        CreateRangeAreaChartItem1.Hint = resources.GetString("CreateRangeAreaChartItem1.Hint")
        CreateRangeArea3DChartItem1.Caption = "Área de Rango en 3D"
        CreateRangeArea3DChartItem1.Description = resources.GetString("CreateRangeArea3DChartItem1.Description")
        CreateRangeArea3DChartItem1.Hint = resources.GetString("CreateRangeArea3DChartItem1.Hint")
        ChartControlCommandGalleryItemGroupRange1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CreateRangeBarChartItem1, CreateSideBySideRangeBarChartItem1, CreateRangeAreaChartItem1, CreateRangeArea3DChartItem1})
        CreateGanttChartItem1.Caption = "Gantt"
        CreateGanttChartItem1.Description = "Trazar distintas actividades durante el mismo periodo."
        CreateGanttChartItem1.Hint = "Trazar distintas actividades durante el mismo periodo."
        CreateSideBySideGanttChartItem1.Caption = "Gantt Agrupado"
        CreateSideBySideGanttChartItem1.Description = resources.GetString("CreateSideBySideGanttChartItem1.Description")
        CreateSideBySideGanttChartItem1.Hint = resources.GetString("CreateSideBySideGanttChartItem1.Hint")
        ChartControlCommandGalleryItemGroupGantt1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CreateGanttChartItem1, CreateSideBySideGanttChartItem1})
        Me.CommandBarGalleryDropDown6.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {ChartControlCommandGalleryItemGroupPoint1, ChartControlCommandGalleryItemGroupFunnel1, ChartControlCommandGalleryItemGroupFinancial1, ChartControlCommandGalleryItemGroupRadar1, ChartControlCommandGalleryItemGroupPolar1, ChartControlCommandGalleryItemGroupRange1, ChartControlCommandGalleryItemGroupGantt1})
        Me.CommandBarGalleryDropDown6.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown6.Gallery.RowCount = 7
        Me.CommandBarGalleryDropDown6.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Hide
        Me.CommandBarGalleryDropDown6.Manager = Nothing
        Me.CommandBarGalleryDropDown6.Name = "CommandBarGalleryDropDown6"
        Me.CommandBarGalleryDropDown7.Gallery.AllowFilter = False
        Me.CommandBarGalleryDropDown7.Gallery.Appearance.ItemCaptionAppearance.Hovered.Options.UseFont = True
        Me.CommandBarGalleryDropDown7.Gallery.Appearance.ItemCaptionAppearance.Hovered.Options.UseTextOptions = True
        Me.CommandBarGalleryDropDown7.Gallery.Appearance.ItemCaptionAppearance.Hovered.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.CommandBarGalleryDropDown7.Gallery.Appearance.ItemCaptionAppearance.Normal.Options.UseFont = True
        Me.CommandBarGalleryDropDown7.Gallery.Appearance.ItemCaptionAppearance.Normal.Options.UseTextOptions = True
        Me.CommandBarGalleryDropDown7.Gallery.Appearance.ItemCaptionAppearance.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.CommandBarGalleryDropDown7.Gallery.Appearance.ItemCaptionAppearance.Pressed.Options.UseFont = True
        Me.CommandBarGalleryDropDown7.Gallery.Appearance.ItemCaptionAppearance.Pressed.Options.UseTextOptions = True
        Me.CommandBarGalleryDropDown7.Gallery.Appearance.ItemCaptionAppearance.Pressed.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.CommandBarGalleryDropDown7.Gallery.Appearance.ItemDescriptionAppearance.Hovered.Options.UseFont = True
        Me.CommandBarGalleryDropDown7.Gallery.Appearance.ItemDescriptionAppearance.Hovered.Options.UseTextOptions = True
        Me.CommandBarGalleryDropDown7.Gallery.Appearance.ItemDescriptionAppearance.Hovered.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.CommandBarGalleryDropDown7.Gallery.Appearance.ItemDescriptionAppearance.Normal.Options.UseFont = True
        Me.CommandBarGalleryDropDown7.Gallery.Appearance.ItemDescriptionAppearance.Normal.Options.UseTextOptions = True
        Me.CommandBarGalleryDropDown7.Gallery.Appearance.ItemDescriptionAppearance.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.CommandBarGalleryDropDown7.Gallery.Appearance.ItemDescriptionAppearance.Pressed.Options.UseFont = True
        Me.CommandBarGalleryDropDown7.Gallery.Appearance.ItemDescriptionAppearance.Pressed.Options.UseTextOptions = True
        Me.CommandBarGalleryDropDown7.Gallery.Appearance.ItemDescriptionAppearance.Pressed.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.CommandBarGalleryDropDown7.Gallery.ColumnCount = 1
        Me.CommandBarGalleryDropDown7.Gallery.ImageSize = New System.Drawing.Size(160, 10)
        Me.CommandBarGalleryDropDown7.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.MiddleLeft
        Me.CommandBarGalleryDropDown7.Gallery.ItemImageLocation = DevExpress.Utils.Locations.Right
        SkinPaddingEdges28.Bottom = -3
        SkinPaddingEdges28.Top = -3
        Me.CommandBarGalleryDropDown7.Gallery.ItemImagePadding = SkinPaddingEdges28
        SkinPaddingEdges29.Bottom = -3
        SkinPaddingEdges29.Top = -3
        Me.CommandBarGalleryDropDown7.Gallery.ItemTextPadding = SkinPaddingEdges29
        Me.CommandBarGalleryDropDown7.Gallery.RowCount = 10
        Me.CommandBarGalleryDropDown7.Gallery.ShowGroupCaption = False
        Me.CommandBarGalleryDropDown7.Gallery.ShowItemText = True
        Me.CommandBarGalleryDropDown7.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Hide
        Me.CommandBarGalleryDropDown7.Manager = Nothing
        Me.CommandBarGalleryDropDown7.Name = "CommandBarGalleryDropDown7"
        Me.CommandBarGalleryDropDown8.Gallery.AllowFilter = False
        Me.CommandBarGalleryDropDown8.Gallery.ColumnCount = 4
        CreateBarChartItem1.Caption = "Columnas Agrupadas"
        CreateBarChartItem1.Description = "Compara los valores a través de categorías utilizando rectángulos verticales." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cuando no es impor" & _
    "tante el orden de categorías o para la visualización de cuentas Articulo como un " & _
    "histograma."
        CreateBarChartItem1.Hint = "Compara los valores a través de categorías utilizando rectángulos verticales." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cuando no es impor" & _
    "tante el orden de categorías o para la visualización de cuentas Articulo como un " & _
    "histograma."
        CreateBarChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        CreateFullStackedBarChartItem1.Caption = "Columnas Apiladas 100%"
        CreateFullStackedBarChartItem1.Description = "Compara el porcentaje que cada valor contribuye a un total entre categorías utilizan" & _
    "do rectángulos verticales." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se usa para destacar la proporción" & _
    " de cada serie de datos."
        CreateFullStackedBarChartItem1.Hint = "Compara el porcentaje que cada valor contribuye a un total entre categorías utilizan" & _
    "do rectángulos verticales." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se usa para destacar la proporción" & _
    " de cada serie de datos."
        CreateFullStackedBarChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        CreateSideBySideFullStackedBarChartItem1.Caption = "Columnas Apiladas y Agrupadas 100%"
        CreateSideBySideFullStackedBarChartItem1.Description = "Combina las ventajas de los gráficos de Columnas Apiladas y Columnas Agrupadas, pa" & _
    "ra poder apilar las columnas y agruparlas en el mismo eje."
        CreateSideBySideFullStackedBarChartItem1.Hint = "Combina las ventajas de los gráficos de Columnas Apiladas y Columnas Agrupadas, pa" & _
    "ra poder apilar las columnas y agruparlas en el mismo eje."
        CreateSideBySideFullStackedBarChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image2"), System.Drawing.Image)
        CreateSideBySideStackedBarChartItem1.Caption = "Columnas Apiladas Agrupadas"
        CreateSideBySideStackedBarChartItem1.Description = "Combina las ventajas de los gráficos de Columnas Apiladas y Columnas Agrupadas, pa" & _
    "ra poder apilar las columnas y agruparlas en el mismo eje."
        CreateSideBySideStackedBarChartItem1.Hint = "Combina las ventajas de los gráficos de Columnas Apiladas y Columnas Agrupadas, pa" & _
    "ra poder apilar las columnas y agruparlas en el mismo eje."
        CreateSideBySideStackedBarChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image3"), System.Drawing.Image)
        CreateStackedBarChartItem1.Caption = "Columnas Apiladas"
        CreateStackedBarChartItem1.Description = "Compara la contribución de cada valor a un total de categorías utilizando rectángul" & _
    "os verticales." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Utilizarlo para enfatizar el total en toda la serie" & _
    " para una categoría."
        CreateStackedBarChartItem1.Hint = "Compara la contribución de cada valor a un total de categorías utilizando rectángul" & _
    "os verticales." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Utilizarlo para enfatizar el total en toda la serie" & _
    " para una categoría."
        CreateStackedBarChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image4"), System.Drawing.Image)
        ChartControlCommandGalleryItemGroup2DColumn1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CreateBarChartItem1, CreateFullStackedBarChartItem1, CreateSideBySideFullStackedBarChartItem1, CreateSideBySideStackedBarChartItem1, CreateStackedBarChartItem1})
        CreateBar3DChartItem1.Caption = "Columnas Agrupadas 3D"
        CreateBar3DChartItem1.Description = "Comparar los valores a través de todas las categorías y mostrar con el formato de c" & _
    "olumnas agrupadas en 3D."
        CreateBar3DChartItem1.Hint = "Comparar los valores a través de todas las categorías y mostrar con el formato de c" & _
    "olumnas agrupadas en 3D."
        CreateBar3DChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image5"), System.Drawing.Image)
        CreateFullStackedBar3DChartItem1.Caption = "Columnas Apiladas  3D 100%"
        CreateFullStackedBar3DChartItem1.Description = "Comparar el porcentaje de cada valor a través de todas las categorías y mostrar con e" & _
    "l formato de columnas apiladas en 3D."
        CreateFullStackedBar3DChartItem1.Hint = "Comparar el porcentaje de cada valor a través de todas las categorías y mostrar con e" & _
    "l formato de columnas apiladas en 3D."
        CreateFullStackedBar3DChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image6"), System.Drawing.Image)
        CreateManhattanBarChartItem1.Caption = "Columnas 3D"
        CreateManhattanBarChartItem1.Description = "Compara los valores a través de todas las categorías y a través de las series en los" & _
    " tres ejes." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se emplea cuando las categoría y las seri" & _
    "es tienen la misma importancia." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    "
        CreateManhattanBarChartItem1.Hint = "Compara los valores a través de todas las categorías y a través de las series en los" & _
    " tres ejes." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se emplea cuando las categoría y las seri" & _
    "es tienen la misma importancia." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    "
        CreateManhattanBarChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image7"), System.Drawing.Image)
        CreateSideBySideFullStackedBar3DChartItem1.Caption = "Columnas Apiladas y Agrupadas 100% en 3D"
        CreateSideBySideFullStackedBar3DChartItem1.Description = "Combina las ventajas de los gráficos de Columnas Apiladas y Columnas Agrupadas, pa" & _
    "ra poder apilar las columnas y agruparlas en el mismo eje."
        CreateSideBySideFullStackedBar3DChartItem1.Hint = "Combina las ventajas de los gráficos de Columnas Apiladas y Columnas Agrupadas, pa" & _
    "ra poder apilar las columnas y agruparlas en el mismo eje."
        CreateSideBySideFullStackedBar3DChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image8"), System.Drawing.Image)
        CreateSideBySideStackedBar3DChartItem1.Caption = "Columnas Apiladas Agrupadas en 3D"
        CreateSideBySideStackedBar3DChartItem1.Description = "Combina las ventajas de los gráficos de Columnas Apiladas y Columnas Agrupadas, pa" & _
    "ra poder apilar las columnas y agruparlas en el mismo eje."
        CreateSideBySideStackedBar3DChartItem1.Hint = "Combina las ventajas de los gráficos de Columnas Apiladas y Columnas Agrupadas, pa" & _
    "ra poder apilar las columnas y agruparlas en el mismo eje."
        CreateSideBySideStackedBar3DChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image9"), System.Drawing.Image)
        CreateStackedBar3DChartItem1.Caption = "Columnas Apiladas en 3D"
        CreateStackedBar3DChartItem1.Description = "Comparar la contribución de cada valor a través de todas las categorías y mostrar co" & _
    "n el formato de columnas apiladas en 3D."
        CreateStackedBar3DChartItem1.Hint = "Comparar la contribución de cada valor a través de todas las categorías y mostrar co" & _
    "n el formato de columnas apiladas en 3D."
        CreateStackedBar3DChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image10"), System.Drawing.Image)
        ChartControlCommandGalleryItemGroup3DColumn1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CreateBar3DChartItem1, CreateFullStackedBar3DChartItem1, CreateManhattanBarChartItem1, CreateSideBySideFullStackedBar3DChartItem1, CreateSideBySideStackedBar3DChartItem1, CreateStackedBar3DChartItem1})
        CreateCylinderBar3DChartItem1.Caption = "Cilindros Agrupados"
        CreateCylinderBar3DChartItem1.Description = "Comparar valores a través de las categorías."
        CreateCylinderBar3DChartItem1.Hint = "Comparar valores a través de las categorías."
        CreateCylinderBar3DChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image11"), System.Drawing.Image)
        CreateCylinderFullStackedBar3DChartItem1.Caption = "Cilindros Apilados 100%"
        CreateCylinderFullStackedBar3DChartItem1.Description = "Comparar el porcentaje de cada valor a través de todas las categorías."
        CreateCylinderFullStackedBar3DChartItem1.Hint = "Comparar el porcentaje de cada valor a través de todas las categorías."
        CreateCylinderFullStackedBar3DChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image12"), System.Drawing.Image)
        CreateCylinderManhattanBarChartItem1.Caption = "Cilindro 3D"
        CreateCylinderManhattanBarChartItem1.Description = "Comparar los valores a través de todas las categorías y mostrar con el formato de ci" & _
    "lindros con 3 ejes."
        CreateCylinderManhattanBarChartItem1.Hint = "Comparar los valores a través de todas las categorías y mostrar con el formato de ci" & _
    "lindros con 3 ejes."
        CreateCylinderManhattanBarChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image13"), System.Drawing.Image)
        CreateCylinderSideBySideFullStackedBar3DChartItem1.Caption = "Cilindros Apilados y Agrupados 100%"
        CreateCylinderSideBySideFullStackedBar3DChartItem1.Description = "Combina las ventajas de los gráficos de Cilindros Apilados y Cilindros Agrupados, p" & _
    "ara poder apilar los cilindros y agruparlos en el mismo eje."
        CreateCylinderSideBySideFullStackedBar3DChartItem1.Hint = "Combina las ventajas de los gráficos de Cilindros Apilados y Cilindros Agrupados, p" & _
    "ara poder apilar los cilindros y agruparlos en el mismo eje."
        CreateCylinderSideBySideFullStackedBar3DChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image14"), System.Drawing.Image)
        CreateCylinderSideBySideStackedBar3DChartItem1.Caption = "Cilindros Apilados y Agrupados"
        CreateCylinderSideBySideStackedBar3DChartItem1.Description = "Combina las ventajas de los gráficos de Cilindros Apilados y Cilindros Agrupados, p" & _
    "ara poder apilar los cilindros y agruparlos en el mismo eje."
        CreateCylinderSideBySideStackedBar3DChartItem1.Hint = "Combina las ventajas de los gráficos de Cilindros Apilados y Cilindros Agrupados, p" & _
    "ara poder apilar los cilindros y agruparlos en el mismo eje."
        CreateCylinderSideBySideStackedBar3DChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image15"), System.Drawing.Image)
        CreateCylinderStackedBar3DChartItem1.Caption = "Cilindros Apilados"
        CreateCylinderStackedBar3DChartItem1.Description = "Comparar la contribución de cada punto sobre el total a través de las categorías."
        CreateCylinderStackedBar3DChartItem1.Hint = "Comparar la contribución de cada punto sobre el total a través de las categorías."
        CreateCylinderStackedBar3DChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image16"), System.Drawing.Image)
        ChartControlCommandGalleryItemGroupCylinderColumn1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CreateCylinderBar3DChartItem1, CreateCylinderFullStackedBar3DChartItem1, CreateCylinderManhattanBarChartItem1, CreateCylinderSideBySideFullStackedBar3DChartItem1, CreateCylinderSideBySideStackedBar3DChartItem1, CreateCylinderStackedBar3DChartItem1})
        CreateConeBar3DChartItem1.Caption = "Conos Agrupados"
        CreateConeBar3DChartItem1.Description = "Comparar valores a través de las categorías."
        CreateConeBar3DChartItem1.Hint = "Comparar valores a través de las categorías."
        CreateConeBar3DChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image17"), System.Drawing.Image)
        CreateConeFullStackedBar3DChartItem1.Caption = "Conos Apilados 100%"
        CreateConeFullStackedBar3DChartItem1.Description = "Comparar el porcentaje de cada valor a través de todas las categorías."
        CreateConeFullStackedBar3DChartItem1.Hint = "Comparar el porcentaje de cada valor a través de todas las categorías."
        CreateConeFullStackedBar3DChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image18"), System.Drawing.Image)
        CreateConeManhattanBarChartItem1.Caption = "Cono 3D"
        CreateConeManhattanBarChartItem1.Description = "Comparar los valores a través de todas las categorías y mostrar con el formato de co" & _
    "nos con 3 ejes."
        CreateConeManhattanBarChartItem1.Hint = "Comparar los valores a través de todas las categorías y mostrar con el formato de co" & _
    "nos con 3 ejes."
        CreateConeManhattanBarChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image19"), System.Drawing.Image)
        CreateConeSideBySideFullStackedBar3DChartItem1.Caption = "Conos Apilados y Agrupados 100%"
        CreateConeSideBySideFullStackedBar3DChartItem1.Description = "Combina las ventajas de los gráficos de Conos Apilados y Conos Agrupados, para pod" & _
    "er apilar los conos y agruparlos en el mismo eje."
        CreateConeSideBySideFullStackedBar3DChartItem1.Hint = "Combina las ventajas de los gráficos de Conos Apilados y Conos Agrupados, para pod" & _
    "er apilar los conos y agruparlos en el mismo eje."
        CreateConeSideBySideFullStackedBar3DChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image20"), System.Drawing.Image)
        CreateConeSideBySideStackedBar3DChartItem1.Caption = "Conos Apilados y Agrupados"
        CreateConeSideBySideStackedBar3DChartItem1.Description = "Combina las ventajas de los gráficos de Conos Apilados y Conos Agrupados, para pod" & _
    "er apilar los conos y agruparlos en el mismo eje."
        CreateConeSideBySideStackedBar3DChartItem1.Hint = "Combina las ventajas de los gráficos de Conos Apilados y Conos Agrupados, para pod" & _
    "er apilar los conos y agruparlos en el mismo eje."
        CreateConeSideBySideStackedBar3DChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image21"), System.Drawing.Image)
        CreateConeStackedBar3DChartItem1.Caption = "Conos Apilados"
        CreateConeStackedBar3DChartItem1.Description = "Comparar la contribución de cada punto sobre el total a través de las categorías."
        CreateConeStackedBar3DChartItem1.Hint = "Comparar la contribución de cada punto sobre el total a través de las categorías."
        CreateConeStackedBar3DChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image22"), System.Drawing.Image)
        ChartControlCommandGalleryItemGroupConeColumn1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CreateConeBar3DChartItem1, CreateConeFullStackedBar3DChartItem1, CreateConeManhattanBarChartItem1, CreateConeSideBySideFullStackedBar3DChartItem1, CreateConeSideBySideStackedBar3DChartItem1, CreateConeStackedBar3DChartItem1})
        CreatePyramidBar3DChartItem1.Caption = "Pirámide Agrupado"
        CreatePyramidBar3DChartItem1.Description = "Comparar valores a través de las categorías."
        CreatePyramidBar3DChartItem1.Hint = "Comparar valores a través de las categorías."
        CreatePyramidBar3DChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image23"), System.Drawing.Image)
        CreatePyramidFullStackedBar3DChartItem1.Caption = "Pirámides Apilados 100%"
        CreatePyramidFullStackedBar3DChartItem1.Description = "Comparar el porcentaje de cada valor a través de todas las categorías."
        CreatePyramidFullStackedBar3DChartItem1.Hint = "Comparar el porcentaje de cada valor a través de todas las categorías."
        CreatePyramidFullStackedBar3DChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image24"), System.Drawing.Image)
        CreatePyramidManhattanBarChartItem1.Caption = "Pirámide en 3D"
        CreatePyramidManhattanBarChartItem1.Description = "Comparar los valores a través de todas las categorías y mostrar con el formato de pi" & _
    "rámides con 3 ejes."
        CreatePyramidManhattanBarChartItem1.Hint = "Comparar los valores a través de todas las categorías y mostrar con el formato de pi" & _
    "rámides con 3 ejes."
        CreatePyramidManhattanBarChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image25"), System.Drawing.Image)
        CreatePyramidSideBySideFullStackedBar3DChartItem1.Caption = "Pirámides Apilados y Agrupados 100%"
        CreatePyramidSideBySideFullStackedBar3DChartItem1.Description = "Combina las ventajas de los gráficos de Pirámides Apilados y Pirámides Agrupados, " & _
    "para poder apilar los pirámides y agruparlos en el mismo eje."
        CreatePyramidSideBySideFullStackedBar3DChartItem1.Hint = "Combina las ventajas de los gráficos de Pirámides Apilados y Pirámides Agrupados, " & _
    "para poder apilar los pirámides y agruparlos en el mismo eje."
        CreatePyramidSideBySideFullStackedBar3DChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image26"), System.Drawing.Image)
        CreatePyramidSideBySideStackedBar3DChartItem1.Caption = "Pirámides Apilados y Agrupados"
        CreatePyramidSideBySideStackedBar3DChartItem1.Description = "Combina las ventajas de los gráficos de Pirámides Apilados y Pirámides Agrupados, " & _
    "para poder apilar los pirámides y agruparlos en el mismo eje."
        CreatePyramidSideBySideStackedBar3DChartItem1.Hint = "Combina las ventajas de los gráficos de Pirámides Apilados y Pirámides Agrupados, " & _
    "para poder apilar los pirámides y agruparlos en el mismo eje."
        CreatePyramidSideBySideStackedBar3DChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image27"), System.Drawing.Image)
        CreatePyramidStackedBar3DChartItem1.Caption = "Pirámide Apilada"
        CreatePyramidStackedBar3DChartItem1.Description = "Comparar la contribución de cada punto sobre el total a través de las categorías."
        CreatePyramidStackedBar3DChartItem1.Hint = "Comparar la contribución de cada punto sobre el total a través de las categorías."
        CreatePyramidStackedBar3DChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image28"), System.Drawing.Image)
        ChartControlCommandGalleryItemGroupPyramidColumn1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CreatePyramidBar3DChartItem1, CreatePyramidFullStackedBar3DChartItem1, CreatePyramidManhattanBarChartItem1, CreatePyramidSideBySideFullStackedBar3DChartItem1, CreatePyramidSideBySideStackedBar3DChartItem1, CreatePyramidStackedBar3DChartItem1})
        Me.CommandBarGalleryDropDown8.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {ChartControlCommandGalleryItemGroup2DColumn1, ChartControlCommandGalleryItemGroup3DColumn1, ChartControlCommandGalleryItemGroupCylinderColumn1, ChartControlCommandGalleryItemGroupConeColumn1, ChartControlCommandGalleryItemGroupPyramidColumn1})
        Me.CommandBarGalleryDropDown8.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.CommandBarGalleryDropDown8.Gallery.RowCount = 10
        Me.CommandBarGalleryDropDown8.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Hide
        Me.CommandBarGalleryDropDown8.Manager = Nothing
        Me.CommandBarGalleryDropDown8.Name = "CommandBarGalleryDropDown8"
        Me.CommandBarGalleryDropDown9.Gallery.AllowFilter = False
        Me.CommandBarGalleryDropDown9.Gallery.ColumnCount = 3
    End Sub


End Class
