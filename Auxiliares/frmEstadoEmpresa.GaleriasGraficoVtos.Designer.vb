Partial Class frmEstadoEmpresa
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEstadoEmpresa))
        Dim ChartControlCommandGalleryItemGroup2DLine2 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup2DLine = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup2DLine()
        Dim CreateLineChartItem1 As DevExpress.XtraCharts.UI.CreateLineChartItem = New DevExpress.XtraCharts.UI.CreateLineChartItem()
        Dim CreateFullStackedLineChartItem1 As DevExpress.XtraCharts.UI.CreateFullStackedLineChartItem = New DevExpress.XtraCharts.UI.CreateFullStackedLineChartItem()
        Dim CreateScatterLineChartItem1 As DevExpress.XtraCharts.UI.CreateScatterLineChartItem = New DevExpress.XtraCharts.UI.CreateScatterLineChartItem()
        Dim CreateSplineChartItem1 As DevExpress.XtraCharts.UI.CreateSplineChartItem = New DevExpress.XtraCharts.UI.CreateSplineChartItem()
        Dim CreateStackedLineChartItem1 As DevExpress.XtraCharts.UI.CreateStackedLineChartItem = New DevExpress.XtraCharts.UI.CreateStackedLineChartItem()
        Dim CreateStepLineChartItem1 As DevExpress.XtraCharts.UI.CreateStepLineChartItem = New DevExpress.XtraCharts.UI.CreateStepLineChartItem()
        Dim ChartControlCommandGalleryItemGroup3DLine1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup3DLine = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup3DLine()
        Dim CreateLine3DChartItem1 As DevExpress.XtraCharts.UI.CreateLine3DChartItem = New DevExpress.XtraCharts.UI.CreateLine3DChartItem()
        Dim CreateFullStackedLine3DChartItem1 As DevExpress.XtraCharts.UI.CreateFullStackedLine3DChartItem = New DevExpress.XtraCharts.UI.CreateFullStackedLine3DChartItem()
        Dim CreateSpline3DChartItem1 As DevExpress.XtraCharts.UI.CreateSpline3DChartItem = New DevExpress.XtraCharts.UI.CreateSpline3DChartItem()
        Dim CreateStackedLine3DChartItem1 As DevExpress.XtraCharts.UI.CreateStackedLine3DChartItem = New DevExpress.XtraCharts.UI.CreateStackedLine3DChartItem()
        Dim CreateStepLine3DChartItem1 As DevExpress.XtraCharts.UI.CreateStepLine3DChartItem = New DevExpress.XtraCharts.UI.CreateStepLine3DChartItem()
        Dim ChartControlCommandGalleryItemGroup2DPie2 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup2DPie = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup2DPie()
        Dim CreatePieChartItem1 As DevExpress.XtraCharts.UI.CreatePieChartItem = New DevExpress.XtraCharts.UI.CreatePieChartItem()
        Dim CreateDoughnutChartItem1 As DevExpress.XtraCharts.UI.CreateDoughnutChartItem = New DevExpress.XtraCharts.UI.CreateDoughnutChartItem()
        Dim CreateNestedDoughnutChartItem1 As DevExpress.XtraCharts.UI.CreateNestedDoughnutChartItem = New DevExpress.XtraCharts.UI.CreateNestedDoughnutChartItem()
        Dim ChartControlCommandGalleryItemGroup3DPie1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup3DPie = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup3DPie()
        Dim CreatePie3DChartItem1 As DevExpress.XtraCharts.UI.CreatePie3DChartItem = New DevExpress.XtraCharts.UI.CreatePie3DChartItem()
        Dim CreateDoughnut3DChartItem1 As DevExpress.XtraCharts.UI.CreateDoughnut3DChartItem = New DevExpress.XtraCharts.UI.CreateDoughnut3DChartItem()
        Dim ChartControlCommandGalleryItemGroup2DBar2 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup2DBar = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup2DBar()
        Dim CreateRotatedBarChartItem1 As DevExpress.XtraCharts.UI.CreateRotatedBarChartItem = New DevExpress.XtraCharts.UI.CreateRotatedBarChartItem()
        Dim CreateRotatedFullStackedBarChartItem2 As DevExpress.XtraCharts.UI.CreateRotatedFullStackedBarChartItem = New DevExpress.XtraCharts.UI.CreateRotatedFullStackedBarChartItem()
        Dim CreateRotatedSideBySideFullStackedBarChartItem2 As DevExpress.XtraCharts.UI.CreateRotatedSideBySideFullStackedBarChartItem = New DevExpress.XtraCharts.UI.CreateRotatedSideBySideFullStackedBarChartItem()
        Dim CreateRotatedSideBySideStackedBarChartItem1 As DevExpress.XtraCharts.UI.CreateRotatedSideBySideStackedBarChartItem = New DevExpress.XtraCharts.UI.CreateRotatedSideBySideStackedBarChartItem()
        Dim CreateRotatedStackedBarChartItem1 As DevExpress.XtraCharts.UI.CreateRotatedStackedBarChartItem = New DevExpress.XtraCharts.UI.CreateRotatedStackedBarChartItem()
        Dim ChartControlCommandGalleryItemGroup2DArea2 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup2DArea = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup2DArea()
        Dim CreateAreaChartItem1 As DevExpress.XtraCharts.UI.CreateAreaChartItem = New DevExpress.XtraCharts.UI.CreateAreaChartItem()
        Dim CreateFullStackedAreaChartItem2 As DevExpress.XtraCharts.UI.CreateFullStackedAreaChartItem = New DevExpress.XtraCharts.UI.CreateFullStackedAreaChartItem()
        Dim CreateFullStackedSplineAreaChartItem1 As DevExpress.XtraCharts.UI.CreateFullStackedSplineAreaChartItem = New DevExpress.XtraCharts.UI.CreateFullStackedSplineAreaChartItem()
        Dim CreateSplineAreaChartItem1 As DevExpress.XtraCharts.UI.CreateSplineAreaChartItem = New DevExpress.XtraCharts.UI.CreateSplineAreaChartItem()
        Dim CreateStackedAreaChartItem2 As DevExpress.XtraCharts.UI.CreateStackedAreaChartItem = New DevExpress.XtraCharts.UI.CreateStackedAreaChartItem()
        Dim CreateStackedSplineAreaChartItem1 As DevExpress.XtraCharts.UI.CreateStackedSplineAreaChartItem = New DevExpress.XtraCharts.UI.CreateStackedSplineAreaChartItem()
        Dim CreateStepAreaChartItem1 As DevExpress.XtraCharts.UI.CreateStepAreaChartItem = New DevExpress.XtraCharts.UI.CreateStepAreaChartItem()
        Dim ChartControlCommandGalleryItemGroup3DArea1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup3DArea = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup3DArea()
        Dim CreateArea3DChartItem2 As DevExpress.XtraCharts.UI.CreateArea3DChartItem = New DevExpress.XtraCharts.UI.CreateArea3DChartItem()
        Dim CreateFullStackedArea3DChartItem2 As DevExpress.XtraCharts.UI.CreateFullStackedArea3DChartItem = New DevExpress.XtraCharts.UI.CreateFullStackedArea3DChartItem()
        Dim CreateFullStackedSplineArea3DChartItem1 As DevExpress.XtraCharts.UI.CreateFullStackedSplineArea3DChartItem = New DevExpress.XtraCharts.UI.CreateFullStackedSplineArea3DChartItem()
        Dim CreateSplineArea3DChartItem1 As DevExpress.XtraCharts.UI.CreateSplineArea3DChartItem = New DevExpress.XtraCharts.UI.CreateSplineArea3DChartItem()
        Dim CreateStackedArea3DChartItem1 As DevExpress.XtraCharts.UI.CreateStackedArea3DChartItem = New DevExpress.XtraCharts.UI.CreateStackedArea3DChartItem()
        Dim CreateStackedSplineArea3DChartItem1 As DevExpress.XtraCharts.UI.CreateStackedSplineArea3DChartItem = New DevExpress.XtraCharts.UI.CreateStackedSplineArea3DChartItem()
        Dim CreateStepArea3DChartItem1 As DevExpress.XtraCharts.UI.CreateStepArea3DChartItem = New DevExpress.XtraCharts.UI.CreateStepArea3DChartItem()
        Dim ChartControlCommandGalleryItemGroupPoint1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupPoint = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupPoint()
        Dim CreatePointChartItem1 As DevExpress.XtraCharts.UI.CreatePointChartItem = New DevExpress.XtraCharts.UI.CreatePointChartItem()
        Dim CreateBubbleChartItem1 As DevExpress.XtraCharts.UI.CreateBubbleChartItem = New DevExpress.XtraCharts.UI.CreateBubbleChartItem()
        Dim ChartControlCommandGalleryItemGroupFunnel1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupFunnel = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupFunnel()
        Dim CreateFunnelChartItem2 As DevExpress.XtraCharts.UI.CreateFunnelChartItem = New DevExpress.XtraCharts.UI.CreateFunnelChartItem()
        Dim CreateFunnel3DChartItem2 As DevExpress.XtraCharts.UI.CreateFunnel3DChartItem = New DevExpress.XtraCharts.UI.CreateFunnel3DChartItem()
        Dim ChartControlCommandGalleryItemGroupFinancial1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupFinancial = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupFinancial()
        Dim CreateStockChartItem2 As DevExpress.XtraCharts.UI.CreateStockChartItem = New DevExpress.XtraCharts.UI.CreateStockChartItem()
        Dim CreateCandleStickChartItem2 As DevExpress.XtraCharts.UI.CreateCandleStickChartItem = New DevExpress.XtraCharts.UI.CreateCandleStickChartItem()
        Dim ChartControlCommandGalleryItemGroupRadar1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupRadar = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupRadar()
        Dim CreateRadarPointChartItem1 As DevExpress.XtraCharts.UI.CreateRadarPointChartItem = New DevExpress.XtraCharts.UI.CreateRadarPointChartItem()
        Dim CreateRadarLineChartItem1 As DevExpress.XtraCharts.UI.CreateRadarLineChartItem = New DevExpress.XtraCharts.UI.CreateRadarLineChartItem()
        Dim CreateRadarAreaChartItem1 As DevExpress.XtraCharts.UI.CreateRadarAreaChartItem = New DevExpress.XtraCharts.UI.CreateRadarAreaChartItem()
        Dim CreateScatterRadarLineChartItem2 As DevExpress.XtraCharts.UI.CreateScatterRadarLineChartItem = New DevExpress.XtraCharts.UI.CreateScatterRadarLineChartItem()
        Dim ChartControlCommandGalleryItemGroupPolar1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupPolar = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupPolar()
        Dim CreatePolarPointChartItem1 As DevExpress.XtraCharts.UI.CreatePolarPointChartItem = New DevExpress.XtraCharts.UI.CreatePolarPointChartItem()
        Dim CreatePolarLineChartItem1 As DevExpress.XtraCharts.UI.CreatePolarLineChartItem = New DevExpress.XtraCharts.UI.CreatePolarLineChartItem()
        Dim CreatePolarAreaChartItem1 As DevExpress.XtraCharts.UI.CreatePolarAreaChartItem = New DevExpress.XtraCharts.UI.CreatePolarAreaChartItem()
        Dim CreateScatterPolarLineChartItem1 As DevExpress.XtraCharts.UI.CreateScatterPolarLineChartItem = New DevExpress.XtraCharts.UI.CreateScatterPolarLineChartItem()
        Dim ChartControlCommandGalleryItemGroupRange1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupRange = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupRange()
        Dim CreateRangeBarChartItem1 As DevExpress.XtraCharts.UI.CreateRangeBarChartItem = New DevExpress.XtraCharts.UI.CreateRangeBarChartItem()
        Dim CreateSideBySideRangeBarChartItem1 As DevExpress.XtraCharts.UI.CreateSideBySideRangeBarChartItem = New DevExpress.XtraCharts.UI.CreateSideBySideRangeBarChartItem()
        Dim CreateRangeAreaChartItem2 As DevExpress.XtraCharts.UI.CreateRangeAreaChartItem = New DevExpress.XtraCharts.UI.CreateRangeAreaChartItem()
        Dim CreateRangeArea3DChartItem2 As DevExpress.XtraCharts.UI.CreateRangeArea3DChartItem = New DevExpress.XtraCharts.UI.CreateRangeArea3DChartItem()
        Dim ChartControlCommandGalleryItemGroupGantt1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupGantt = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupGantt()
        Dim CreateGanttChartItem1 As DevExpress.XtraCharts.UI.CreateGanttChartItem = New DevExpress.XtraCharts.UI.CreateGanttChartItem()
        Dim CreateSideBySideGanttChartItem2 As DevExpress.XtraCharts.UI.CreateSideBySideGanttChartItem = New DevExpress.XtraCharts.UI.CreateSideBySideGanttChartItem()
        Dim SkinPaddingEdges7 As DevExpress.Skins.SkinPaddingEdges = New DevExpress.Skins.SkinPaddingEdges()
        Dim SkinPaddingEdges8 As DevExpress.Skins.SkinPaddingEdges = New DevExpress.Skins.SkinPaddingEdges()
        CType(CreateLineChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateFullStackedLineChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateScatterLineChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateSplineChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateStackedLineChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateStepLineChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateLine3DChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateFullStackedLine3DChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateSpline3DChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateStackedLine3DChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateStepLine3DChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreatePieChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateDoughnutChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateNestedDoughnutChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreatePie3DChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateDoughnut3DChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateRotatedBarChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateRotatedFullStackedBarChartItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateRotatedSideBySideFullStackedBarChartItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateRotatedSideBySideStackedBarChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateRotatedStackedBarChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateAreaChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateFullStackedAreaChartItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateFullStackedSplineAreaChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateSplineAreaChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateStackedAreaChartItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateStackedSplineAreaChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateStepAreaChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateArea3DChartItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateFullStackedArea3DChartItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateFullStackedSplineArea3DChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateSplineArea3DChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateStackedArea3DChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateStackedSplineArea3DChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateStepArea3DChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreatePointChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateBubbleChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateFunnelChartItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateFunnel3DChartItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateStockChartItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateCandleStickChartItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateRadarPointChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateRadarLineChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateRadarAreaChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateScatterRadarLineChartItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreatePolarPointChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreatePolarLineChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreatePolarAreaChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateScatterPolarLineChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateRangeBarChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateSideBySideRangeBarChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateRangeAreaChartItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateRangeArea3DChartItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateGanttChartItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CreateSideBySideGanttChartItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CommandBarGalleryDropDown9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CommandBarGalleryDropDown10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CommandBarGalleryDropDown11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CommandBarGalleryDropDown12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CommandBarGalleryDropDown13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(CommandBarGalleryDropDown14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ChartVtos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CreateLineChartItem1
        '
        CreateLineChartItem1.Caption = "Línea"
        CreateLineChartItem1.Description = "Mostrar tendencias a través del tiempo (fechas, años) sobre categorías ordenadas" &
    ". Sirve para mostrar muchos puntos de datos cuando el orden carece de importancia" &
    "."
        CreateLineChartItem1.Hint = "Mostrar tendencias a través del tiempo (fechas, años) sobre categorías ordenadas." &
    " Sirve para mostrar muchos puntos de datos cuando el orden carece de importancia" &
    "."
        CreateLineChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image29"), System.Drawing.Image)
        '
        'CreateFullStackedLineChartItem1
        '
        CreateFullStackedLineChartItem1.Caption = "Líneas Apiladas 100%"
        CreateFullStackedLineChartItem1.Description = "Muestra la tendencia de un porcentaje durante un periodo o sobre categorías ordena" &
    "das." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Quizás debe c" &
    "onsiderar usando el gráfico de Área Apilada 100% en su lugar." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "...."
        CreateFullStackedLineChartItem1.Hint = "Muestra la tendencia de un porcentaje durante un periodo o sobre categorías ordena" &
    "das." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Quizás debe c" &
    "onsiderar usando el gráfico de Área Apilada 100% en su lugar." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "...."
        CreateFullStackedLineChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image30"), System.Drawing.Image)
        '
        'CreateScatterLineChartItem1
        '
        CreateScatterLineChartItem1.Caption = "Línea Dispersión"
        CreateScatterLineChartItem1.Description = "Representa puntos de una serie en el mismo orden que la colección."
        CreateScatterLineChartItem1.Hint = "Representa puntos de una serie en el mismo orden que la colección."
        CreateScatterLineChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image31"), System.Drawing.Image)
        '
        'CreateSplineChartItem1
        '
        CreateSplineChartItem1.Caption = "Contorno"
        CreateSplineChartItem1.Description = "Tramar una curva ajustada a cada punto de datos de la serie."
        CreateSplineChartItem1.Hint = "Tramar una curva ajustada a cada punto de datos de la serie."
        CreateSplineChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image32"), System.Drawing.Image)
        '
        'CreateStackedLineChartItem1
        '
        CreateStackedLineChartItem1.Caption = "Líneas Apiladas"
        CreateStackedLineChartItem1.Description = "Muestra la tendencia de la contribución de cada valor a través del tiempo o por c" &
    "ategorías ordenadas." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Quizás debería c" &
    "onsiderar el gráfico de Área Apilada en su lugar." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    "
        CreateStackedLineChartItem1.Hint = "Muestra la tendencia de la contribución de cada valor a través del tiempo o por c" &
    "ategorías ordenadas." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Quizás debería c" &
    "onsiderar el gráfico de Área Apilada en su lugar." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    "
        CreateStackedLineChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image33"), System.Drawing.Image)
        '
        'CreateStepLineChartItem1
        '
        CreateStepLineChartItem1.Caption = "Línea Escalonada"
        CreateStepLineChartItem1.Description = "Muestra hasta que punto los valores cambian en relación a distintos puntos en la m" &
    "isma serie"
        CreateStepLineChartItem1.Hint = "Muestra hasta que punto los valores cambian en relación a distintos puntos en la m" &
    "isma serie"
        CreateStepLineChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image34"), System.Drawing.Image)
        '
        'ChartControlCommandGalleryItemGroup2DLine2
        '
        ChartControlCommandGalleryItemGroup2DLine2.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CreateLineChartItem1, CreateFullStackedLineChartItem1, CreateScatterLineChartItem1, CreateSplineChartItem1, CreateStackedLineChartItem1, CreateStepLineChartItem1})
        '
        'CreateLine3DChartItem1
        '
        CreateLine3DChartItem1.Caption = "Líneas 3D"
        CreateLine3DChartItem1.Description = "Mostrar cada fila o columna de datos como una cinta en 3 dimensiones en los tres " &
    "ejes."
        CreateLine3DChartItem1.Hint = "Mostrar cada fila o columna de datos como una cinta en 3 dimensiones en los tres " &
    "ejes."
        CreateLine3DChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image35"), System.Drawing.Image)
        '
        'CreateFullStackedLine3DChartItem1
        '
        CreateFullStackedLine3DChartItem1.Caption = "Líneas Apiladas 3D 100%"
        CreateFullStackedLine3DChartItem1.Description = "Muestra todas las series apiladas y se emplea para comparar cuánto contribuye cada " &
    "serie al total agregado para los argumentos específicos (por ejemplo porcentajes" &
    ")."
        CreateFullStackedLine3DChartItem1.Hint = "Muestra todas las series apiladas y se emplea para comparar cuánto contribuye cada " &
    "serie al total agregado para los argumentos específicos (por ejemplo porcentajes" &
    ")."
        CreateFullStackedLine3DChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image36"), System.Drawing.Image)
        '
        'CreateSpline3DChartItem1
        '
        CreateSpline3DChartItem1.Caption = "Contorno 3D"
        CreateSpline3DChartItem1.Description = "Tramar una curva ajustada a cada punto de datos de la serie."
        CreateSpline3DChartItem1.Hint = "Tramar una curva ajustada a cada punto de datos de la serie."
        CreateSpline3DChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image37"), System.Drawing.Image)
        '
        'CreateStackedLine3DChartItem1
        '
        CreateStackedLine3DChartItem1.Caption = "Líneas Apiladas en 3D"
        CreateStackedLine3DChartItem1.Description = "Muestra todos los puntos de las distintas series de modo apilada. Es especialmente " &
    "útil para comparar cuanto de cada series contribuye al total agregado para los ar" &
    "gumentos específicos."
        CreateStackedLine3DChartItem1.Hint = "Muestra todos los puntos de las distintas series de modo apilada. Es especialmente " &
    "útil para comparar cuanto de cada series contribuye al total agregado para los ar" &
    "gumentos específicos."
        CreateStackedLine3DChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image38"), System.Drawing.Image)
        '
        'CreateStepLine3DChartItem1
        '
        CreateStepLine3DChartItem1.Caption = "Línea de Escalones en 3D"
        CreateStepLine3DChartItem1.Description = "Muestra hasta que punto los valores cambian en relación a distintos puntos en la m" &
    "isma serie"
        CreateStepLine3DChartItem1.Hint = "Muestra hasta que punto los valores cambian en relación a distintos puntos en la m" &
    "isma serie"
        CreateStepLine3DChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image39"), System.Drawing.Image)
        '
        'ChartControlCommandGalleryItemGroup3DLine1
        '
        ChartControlCommandGalleryItemGroup3DLine1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CreateLine3DChartItem1, CreateFullStackedLine3DChartItem1, CreateSpline3DChartItem1, CreateStackedLine3DChartItem1, CreateStepLine3DChartItem1})
        '
        'CommandBarGalleryDropDown9
        '
        CommandBarGalleryDropDown9.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {ChartControlCommandGalleryItemGroup2DLine2, ChartControlCommandGalleryItemGroup3DLine1})
        CommandBarGalleryDropDown9.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        CommandBarGalleryDropDown9.Gallery.RowCount = 4
        CommandBarGalleryDropDown9.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Hide
        CommandBarGalleryDropDown9.Manager = Nothing
        CommandBarGalleryDropDown9.Name = "CommandBarGalleryDropDown9"
        '
        'CommandBarGalleryDropDown10
        '
        CommandBarGalleryDropDown10.Gallery.AllowFilter = False
        CommandBarGalleryDropDown10.Gallery.ColumnCount = 3
        '
        'CreatePieChartItem1
        '
        CreatePieChartItem1.Caption = "Tarta"
        CreatePieChartItem1.Description = "Muestra la contribución de cada valor al total." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Utili" &
    "za cuando los valores se pueden agregar juntos o cuando tienes solo datos de la s" &
    "erie y todos los valores son positivos."
        CreatePieChartItem1.Hint = "Muestra la contribución de cada valor al total." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Utili" &
    "za cuando los valores se pueden agregar juntos o cuando tienes solo datos de la s" &
    "erie y todos los valores son positivos."
        CreatePieChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image40"), System.Drawing.Image)
        '
        'CreateDoughnutChartItem1
        '
        CreateDoughnutChartItem1.Caption = "Donut"
        CreateDoughnutChartItem1.Description = "Muestra la contribución de cada valor sobre el total como el gráfico de tarta, pero" &
    " permite múltiples series."
        CreateDoughnutChartItem1.Hint = "Muestra la contribución de cada valor sobre el total como el gráfico de tarta, pero" &
    " permite múltiples series."
        CreateDoughnutChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image41"), System.Drawing.Image)
        '
        'CreateNestedDoughnutChartItem1
        '
        CreateNestedDoughnutChartItem1.Caption = "Anidado Donut"
        CreateNestedDoughnutChartItem1.Description = "Mostrar la contribución de cada valor a un total mientras que compararon la serie co" &
    "n una rosquilla anidado en otro."
        CreateNestedDoughnutChartItem1.Hint = "Mostrar la contribución de cada valor a un total mientras que compararon la serie co" &
    "n una rosquilla anidado en otro."
        CreateNestedDoughnutChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image42"), System.Drawing.Image)
        '
        'ChartControlCommandGalleryItemGroup2DPie2
        '
        ChartControlCommandGalleryItemGroup2DPie2.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CreatePieChartItem1, CreateDoughnutChartItem1, CreateNestedDoughnutChartItem1})
        '
        'CreatePie3DChartItem1
        '
        CreatePie3DChartItem1.Caption = "Tarta en 3D"
        CreatePie3DChartItem1.Description = "Mostrar la contribución de cada punto sobre un total."
        CreatePie3DChartItem1.Hint = "Mostrar la contribución de cada punto sobre un total."
        CreatePie3DChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image43"), System.Drawing.Image)
        '
        'CreateDoughnut3DChartItem1
        '
        CreateDoughnut3DChartItem1.Caption = "Donut en 3D"
        CreateDoughnut3DChartItem1.Description = "Comparar el porcentaje de los valores de la misma categoría y mostrar con el format" &
    "o de tarta, pero con un agujero en medio."
        CreateDoughnut3DChartItem1.Hint = "Comparar el porcentaje de los valores de la misma categoría y mostrar con el format" &
    "o de tarta, pero con un agujero en medio."
        CreateDoughnut3DChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image44"), System.Drawing.Image)
        '
        'ChartControlCommandGalleryItemGroup3DPie1
        '
        ChartControlCommandGalleryItemGroup3DPie1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CreatePie3DChartItem1, CreateDoughnut3DChartItem1})
        '
        'CommandBarGalleryDropDown10
        '
        CommandBarGalleryDropDown10.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {ChartControlCommandGalleryItemGroup2DPie2, ChartControlCommandGalleryItemGroup3DPie1})
        CommandBarGalleryDropDown10.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        CommandBarGalleryDropDown10.Gallery.RowCount = 2
        CommandBarGalleryDropDown10.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Hide
        CommandBarGalleryDropDown10.Manager = Nothing
        CommandBarGalleryDropDown10.Name = "CommandBarGalleryDropDown10"
        '
        'CommandBarGalleryDropDown11
        '
        CommandBarGalleryDropDown11.Gallery.AllowFilter = False
        CommandBarGalleryDropDown11.Gallery.ColumnCount = 3
        '
        'CreateRotatedBarChartItem1
        '
        CreateRotatedBarChartItem1.Caption = "Barras"
        CreateRotatedBarChartItem1.Description = "Insertar un gráfico de barras." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Gráfico de bar" &
    "ras son los mejores gráficos para comparar múltiples valores." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    "
        CreateRotatedBarChartItem1.Hint = "Insertar un gráfico de barras." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Gráfico de bar" &
    "ras son los mejores gráficos para comparar múltiples valores." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    "
        CreateRotatedBarChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image45"), System.Drawing.Image)
        '
        'CreateRotatedFullStackedBarChartItem2
        '
        CreateRotatedFullStackedBarChartItem2.Caption = "Barras Apiladas al 100%"
        CreateRotatedFullStackedBarChartItem2.Description = resources.GetString("CreateRotatedFullStackedBarChartItem2.Description")
        CreateRotatedFullStackedBarChartItem2.Hint = resources.GetString("CreateRotatedFullStackedBarChartItem2.Hint")
        CreateRotatedFullStackedBarChartItem2.ImageOptions.Image = CType(resources.GetObject("resource.Image46"), System.Drawing.Image)
        '
        'CreateRotatedSideBySideFullStackedBarChartItem2
        '
        CreateRotatedSideBySideFullStackedBarChartItem2.Caption = "Barras Apiladas y Agrupadas 100%"
        CreateRotatedSideBySideFullStackedBarChartItem2.Description = "Combina las ventajas de los gráficos de Barras Apiladas 100% y Barras Agrupadas, p" &
    "ara poder apilar las barras y agruparlas en el mismo eje."
        CreateRotatedSideBySideFullStackedBarChartItem2.Hint = "Combina las ventajas de los gráficos de Barras Apiladas 100% y Barras Agrupadas, p" &
    "ara poder apilar las barras y agruparlas en el mismo eje."
        CreateRotatedSideBySideFullStackedBarChartItem2.ImageOptions.Image = CType(resources.GetObject("resource.Image47"), System.Drawing.Image)
        '
        'CreateRotatedSideBySideStackedBarChartItem1
        '
        CreateRotatedSideBySideStackedBarChartItem1.Caption = "Barras Apiladas y Agrupadas"
        CreateRotatedSideBySideStackedBarChartItem1.Description = "Combina las ventajas de los gráficos de Barras Apiladas y Barras Agrupadas, para po" &
    "der apilar las barras y agruparlos en el mismo eje."
        CreateRotatedSideBySideStackedBarChartItem1.Hint = "Combina las ventajas de los gráficos de Barras Apiladas y Barras Agrupadas, para po" &
    "der apilar las barras y agruparlos en el mismo eje."
        CreateRotatedSideBySideStackedBarChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image48"), System.Drawing.Image)
        '
        'CreateRotatedStackedBarChartItem1
        '
        CreateRotatedStackedBarChartItem1.Caption = "Barras Apiladas"
        CreateRotatedStackedBarChartItem1.Description = "Comparar la contribución de cada valor a través de todas las categorías y mostrar co" &
    "n el formato de rectángulos horizontales."
        CreateRotatedStackedBarChartItem1.Hint = "Comparar la contribución de cada valor a través de todas las categorías y mostrar co" &
    "n el formato de rectángulos horizontales."
        CreateRotatedStackedBarChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image49"), System.Drawing.Image)
        '
        'ChartControlCommandGalleryItemGroup2DBar2
        '
        ChartControlCommandGalleryItemGroup2DBar2.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CreateRotatedBarChartItem1, CreateRotatedFullStackedBarChartItem2, CreateRotatedSideBySideFullStackedBarChartItem2, CreateRotatedSideBySideStackedBarChartItem1, CreateRotatedStackedBarChartItem1})
        '
        'CommandBarGalleryDropDown11
        '
        CommandBarGalleryDropDown11.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {ChartControlCommandGalleryItemGroup2DBar2})
        CommandBarGalleryDropDown11.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        CommandBarGalleryDropDown11.Gallery.RowCount = 2
        CommandBarGalleryDropDown11.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Hide
        CommandBarGalleryDropDown11.Manager = Nothing
        CommandBarGalleryDropDown11.Name = "CommandBarGalleryDropDown11"
        '
        'CommandBarGalleryDropDown12
        '
        CommandBarGalleryDropDown12.Gallery.AllowFilter = False
        CommandBarGalleryDropDown12.Gallery.ColumnCount = 4
        '
        'CreateAreaChartItem1
        '
        CreateAreaChartItem1.Caption = "Área"
        CreateAreaChartItem1.Description = "Muestra la tendencia de valores a través del tiempo o de categorías ordenadas."
        CreateAreaChartItem1.Hint = "Muestra la tendencia de valores a través del tiempo o de categorías ordenadas."
        CreateAreaChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image50"), System.Drawing.Image)
        '
        'CreateFullStackedAreaChartItem2
        '
        CreateFullStackedAreaChartItem2.Caption = "Área Apliada 100%"
        CreateFullStackedAreaChartItem2.Description = "Muestra la tendencia del porcentaje que cada valor contribuye con el tiempo o categ" &
    "orías." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se usa para enfatizar la ten" &
    "dencia en la proporción de cada serie."
        CreateFullStackedAreaChartItem2.Hint = "Muestra la tendencia del porcentaje que cada valor contribuye con el tiempo o categ" &
    "orías." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se usa para enfatizar la ten" &
    "dencia en la proporción de cada serie."
        CreateFullStackedAreaChartItem2.ImageOptions.Image = CType(resources.GetObject("resource.Image51"), System.Drawing.Image)
        '
        'CreateFullStackedSplineAreaChartItem1
        '
        CreateFullStackedSplineAreaChartItem1.Caption = "Área de Contorno Apilado 100%"
        CreateFullStackedSplineAreaChartItem1.Description = "Comportamiento similar a un gráfico de Área Apilada 100%, pero traza una línea a tr" &
    "avés de cada punto en una serie ."
        CreateFullStackedSplineAreaChartItem1.Hint = "Comportamiento similar a un gráfico de Área Apilada 100%, pero traza una línea a tr" &
    "avés de cada punto en una serie ."
        CreateFullStackedSplineAreaChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image52"), System.Drawing.Image)
        '
        'CreateSplineAreaChartItem1
        '
        CreateSplineAreaChartItem1.Caption = "Contorno Área"
        CreateSplineAreaChartItem1.Description = "Comportamiento similar a un gráfico de Área , pero traza una línea a través de cad" &
    "a punto en una serie ."
        CreateSplineAreaChartItem1.Hint = "Comportamiento similar a un gráfico de Área , pero traza una línea a través de cad" &
    "a punto en una serie ."
        CreateSplineAreaChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image53"), System.Drawing.Image)
        '
        'CreateStackedAreaChartItem2
        '
        CreateStackedAreaChartItem2.Caption = "Área de Contorno"
        CreateStackedAreaChartItem2.Description = "Muestra la tendencia de la contribución de cada valor con el tiempo o categorías." &
    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se usa para enfatizar la tendencia en el total en " &
    "serie para una categoría."
        CreateStackedAreaChartItem2.Hint = "Muestra la tendencia de la contribución de cada valor con el tiempo o categorías." &
    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se usa para enfatizar la tendencia en el total en " &
    "serie para una categoría."
        CreateStackedAreaChartItem2.ImageOptions.Image = CType(resources.GetObject("resource.Image54"), System.Drawing.Image)
        '
        'CreateStackedSplineAreaChartItem1
        '
        CreateStackedSplineAreaChartItem1.Caption = "Área de Contorno Apilado"
        CreateStackedSplineAreaChartItem1.Description = "Comportamiento similar a un gráfico de Área Apilada, pero traza una línea a través d" &
    "e cada punto en una serie ."
        CreateStackedSplineAreaChartItem1.Hint = "Comportamiento similar a un gráfico de Área Apilada, pero traza una línea a través d" &
    "e cada punto en una serie ."
        CreateStackedSplineAreaChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image55"), System.Drawing.Image)
        '
        'CreateStepAreaChartItem1
        '
        CreateStepAreaChartItem1.Caption = "Área de Escalón"
        CreateStepAreaChartItem1.Description = "Muestra hasta que punto los valores cambian en relación a distintos puntos de la mi" &
    "sma serie"
        CreateStepAreaChartItem1.Hint = "Muestra hasta que punto los valores cambian en relación a distintos puntos de la mi" &
    "sma serie"
        CreateStepAreaChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image56"), System.Drawing.Image)
        '
        'ChartControlCommandGalleryItemGroup2DArea2
        '
        ChartControlCommandGalleryItemGroup2DArea2.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CreateAreaChartItem1, CreateFullStackedAreaChartItem2, CreateFullStackedSplineAreaChartItem1, CreateSplineAreaChartItem1, CreateStackedAreaChartItem2, CreateStackedSplineAreaChartItem1, CreateStepAreaChartItem1})
        '
        'CreateArea3DChartItem2
        '
        CreateArea3DChartItem2.Caption = "Área 3D"
        CreateArea3DChartItem2.Description = resources.GetString("CreateArea3DChartItem2.Description")
        CreateArea3DChartItem2.Hint = resources.GetString("CreateArea3DChartItem2.Hint")
        CreateArea3DChartItem2.ImageOptions.Image = CType(resources.GetObject("resource.Image57"), System.Drawing.Image)
        '
        'CreateFullStackedArea3DChartItem2
        '
        CreateFullStackedArea3DChartItem2.Caption = "Área Apliada3D 100%"
        CreateFullStackedArea3DChartItem2.Description = resources.GetString("CreateFullStackedArea3DChartItem2.Description")
        CreateFullStackedArea3DChartItem2.Hint = resources.GetString("CreateFullStackedArea3DChartItem2.Hint")
        CreateFullStackedArea3DChartItem2.ImageOptions.Image = CType(resources.GetObject("resource.Image58"), System.Drawing.Image)
        '
        'CreateFullStackedSplineArea3DChartItem1
        '
        CreateFullStackedSplineArea3DChartItem1.Caption = "Área de Contorno Apilado 3D 100%"
        CreateFullStackedSplineArea3DChartItem1.Description = "Comportamiento similar a un gráfico de Área Apilada 100% en 3D, pero traza una líne" &
    "a a través de cada punto de los datos."
        CreateFullStackedSplineArea3DChartItem1.Hint = "Comportamiento similar a un gráfico de Área Apilada 100% en 3D, pero traza una líne" &
    "a a través de cada punto de los datos."
        CreateFullStackedSplineArea3DChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image59"), System.Drawing.Image)
        '
        'CreateSplineArea3DChartItem1
        '
        CreateSplineArea3DChartItem1.Caption = "Área de Contorno en 3D"
        CreateSplineArea3DChartItem1.Description = "Comportamiento similar a un gráfico de Área 3D, pero tramando una curva con los punt" &
    "os de cada serie."
        CreateSplineArea3DChartItem1.Hint = "Comportamiento similar a un gráfico de Área 3D, pero tramando una curva con los punt" &
    "os de cada serie."
        CreateSplineArea3DChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image60"), System.Drawing.Image)
        '
        'CreateStackedArea3DChartItem1
        '
        CreateStackedArea3DChartItem1.Caption = "Área Apilada en 3D"
        CreateStackedArea3DChartItem1.Description = "Muestra una serie de áreas en un gráfico, para que cada valor de cada punto de datos" &
    " se agrega con los valores de datos subyacentes."
        CreateStackedArea3DChartItem1.Hint = "Muestra una serie de áreas en un gráfico, para que cada valor de cada punto de datos" &
    " se agrega con los valores de datos subyacentes."
        CreateStackedArea3DChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image61"), System.Drawing.Image)
        '
        'CreateStackedSplineArea3DChartItem1
        '
        CreateStackedSplineArea3DChartItem1.Caption = "Área de Contorno Apilado en 3D"
        CreateStackedSplineArea3DChartItem1.Description = "Comportamiento similar a un gráfico de Área Apilada en 3D, pero traza una línea a tr" &
    "avés de cada punto en una serie ."
        CreateStackedSplineArea3DChartItem1.Hint = "Comportamiento similar a un gráfico de Área Apilada en 3D, pero traza una línea a tr" &
    "avés de cada punto en una serie ."
        CreateStackedSplineArea3DChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image62"), System.Drawing.Image)
        '
        'CreateStepArea3DChartItem1
        '
        CreateStepArea3DChartItem1.Caption = "Área de Escalones en 3D"
        CreateStepArea3DChartItem1.Description = "Muestra hasta que punto los valores cambian en relación a distintos puntos en la mi" &
    "sma serie"
        CreateStepArea3DChartItem1.Hint = "Muestra hasta que punto los valores cambian en relación a distintos puntos en la mi" &
    "sma serie"
        CreateStepArea3DChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image63"), System.Drawing.Image)
        '
        'ChartControlCommandGalleryItemGroup3DArea1
        '
        ChartControlCommandGalleryItemGroup3DArea1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CreateArea3DChartItem2, CreateFullStackedArea3DChartItem2, CreateFullStackedSplineArea3DChartItem1, CreateSplineArea3DChartItem1, CreateStackedArea3DChartItem1, CreateStackedSplineArea3DChartItem1, CreateStepArea3DChartItem1})
        '
        'CommandBarGalleryDropDown12
        '
        CommandBarGalleryDropDown12.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {ChartControlCommandGalleryItemGroup2DArea2, ChartControlCommandGalleryItemGroup3DArea1})
        CommandBarGalleryDropDown12.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        CommandBarGalleryDropDown12.Gallery.RowCount = 5
        CommandBarGalleryDropDown12.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Hide
        CommandBarGalleryDropDown12.Manager = Nothing
        CommandBarGalleryDropDown12.Name = "CommandBarGalleryDropDown12"
        '
        'CommandBarGalleryDropDown13
        '
        CommandBarGalleryDropDown13.Gallery.AllowFilter = False
        CommandBarGalleryDropDown13.Gallery.ColumnCount = 4
        '
        'CreatePointChartItem1
        '
        CreatePointChartItem1.Caption = "Puntos"
        CreatePointChartItem1.Description = "Concebido para mostrar puntos individuales en la misma traza del gráfico."
        CreatePointChartItem1.Hint = "Concebido para mostrar puntos individuales en la misma traza del gráfico."
        CreatePointChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image64"), System.Drawing.Image)
        '
        'CreateBubbleChartItem1
        '
        CreateBubbleChartItem1.Caption = "Burbuja"
        CreateBubbleChartItem1.Description = "Se parece a un gráfico de Dispersión, pero compara conjuntos de tres valores en lu" &
    "gar de dos. El tercer valor indica el valor del marcador de burbuja."
        CreateBubbleChartItem1.Hint = "Se parece a un gráfico de Dispersión, pero compara conjuntos de tres valores en lu" &
    "gar de dos. El tercer valor indica el valor del marcador de burbuja."
        CreateBubbleChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image65"), System.Drawing.Image)
        '
        'ChartControlCommandGalleryItemGroupPoint1
        '
        ChartControlCommandGalleryItemGroupPoint1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CreatePointChartItem1, CreateBubbleChartItem1})
        '
        'CreateFunnelChartItem2
        '
        CreateFunnelChartItem2.Caption = "Embudo"
        CreateFunnelChartItem2.Description = resources.GetString("CreateFunnelChartItem2.Description")
        CreateFunnelChartItem2.Hint = resources.GetString("CreateFunnelChartItem2.Hint")
        CreateFunnelChartItem2.ImageOptions.Image = CType(resources.GetObject("resource.Image66"), System.Drawing.Image)
        '
        'CreateFunnel3DChartItem2
        '
        CreateFunnel3DChartItem2.Caption = "Embudo 3D"
        CreateFunnel3DChartItem2.Description = resources.GetString("CreateFunnel3DChartItem2.Description")
        CreateFunnel3DChartItem2.Hint = resources.GetString("CreateFunnel3DChartItem2.Hint")
        CreateFunnel3DChartItem2.ImageOptions.Image = CType(resources.GetObject("resource.Image67"), System.Drawing.Image)
        '
        'ChartControlCommandGalleryItemGroupFunnel1
        '
        ChartControlCommandGalleryItemGroupFunnel1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CreateFunnelChartItem2, CreateFunnel3DChartItem2})
        '
        'CreateStockChartItem2
        '
        CreateStockChartItem2.Caption = "Stock"
        CreateStockChartItem2.Description = resources.GetString("CreateStockChartItem2.Description")
        CreateStockChartItem2.Hint = resources.GetString("CreateStockChartItem2.Hint")
        CreateStockChartItem2.ImageOptions.Image = CType(resources.GetObject("resource.Image68"), System.Drawing.Image)
        '
        'CreateCandleStickChartItem2
        '
        CreateCandleStickChartItem2.Caption = "Vela"
        CreateCandleStickChartItem2.Description = resources.GetString("CreateCandleStickChartItem2.Description")
        CreateCandleStickChartItem2.Hint = resources.GetString("CreateCandleStickChartItem2.Hint")
        CreateCandleStickChartItem2.ImageOptions.Image = CType(resources.GetObject("resource.Image69"), System.Drawing.Image)
        '
        'ChartControlCommandGalleryItemGroupFinancial1
        '
        ChartControlCommandGalleryItemGroupFinancial1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CreateStockChartItem2, CreateCandleStickChartItem2})
        '
        'CreateRadarPointChartItem1
        '
        CreateRadarPointChartItem1.Caption = "Punto Radar"
        CreateRadarPointChartItem1.Description = "Mostrar puntos de dos o mas series para los mismos puntos de argumentos en una rej" &
    "illa circular que contiene múltiples ejes donde se trazaran sus datos."
        CreateRadarPointChartItem1.Hint = "Mostrar puntos de dos o mas series para los mismos puntos de argumentos en una rej" &
    "illa circular que contiene múltiples ejes donde se trazaran sus datos."
        CreateRadarPointChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image70"), System.Drawing.Image)
        '
        'CreateRadarLineChartItem1
        '
        CreateRadarLineChartItem1.Caption = "Línea Radar"
        CreateRadarLineChartItem1.Description = "Muestra tendencias para varias series y compara sus valores para los mismos puntos" &
    " de argumentos en una rejilla circular que contiene múltiples ejes donde se trazar" &
    "an sus datos."
        CreateRadarLineChartItem1.Hint = "Muestra tendencias para varias series y compara sus valores para los mismos puntos" &
    " de argumentos en una rejilla circular que contiene múltiples ejes donde se trazar" &
    "an sus datos."
        CreateRadarLineChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image71"), System.Drawing.Image)
        '
        'CreateRadarAreaChartItem1
        '
        CreateRadarAreaChartItem1.Caption = "Área Radar"
        CreateRadarAreaChartItem1.Description = "Mostrar las series como una área rellena en una rejilla circular que contiene múlti" &
    "ples ejes, a través de los cuales se tramará los puntos."
        CreateRadarAreaChartItem1.Hint = "Mostrar las series como una área rellena en una rejilla circular que contiene múlti" &
    "ples ejes, a través de los cuales se tramará los puntos."
        CreateRadarAreaChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image72"), System.Drawing.Image)
        '
        'CreateScatterRadarLineChartItem2
        '
        CreateScatterRadarLineChartItem2.Caption = "Scatter Radar Line"
        CreateScatterRadarLineChartItem2.Description = resources.GetString("CreateScatterRadarLineChartItem2.Description")
        CreateScatterRadarLineChartItem2.Hint = resources.GetString("CreateScatterRadarLineChartItem2.Hint")
        CreateScatterRadarLineChartItem2.ImageOptions.Image = CType(resources.GetObject("resource.Image73"), System.Drawing.Image)
        '
        'ChartControlCommandGalleryItemGroupRadar1
        '
        ChartControlCommandGalleryItemGroupRadar1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CreateRadarPointChartItem1, CreateRadarLineChartItem1, CreateRadarAreaChartItem1, CreateScatterRadarLineChartItem2})
        '
        'CreatePolarPointChartItem1
        '
        CreatePolarPointChartItem1.Caption = "Punto Polar"
        CreatePolarPointChartItem1.Description = "Mostrar puntos de uno o mas series en el mismo gráfico circular basándose en los án" &
    "gulos."
        CreatePolarPointChartItem1.Hint = "Mostrar puntos de uno o mas series en el mismo gráfico circular basándose en los án" &
    "gulos."
        CreatePolarPointChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image74"), System.Drawing.Image)
        '
        'CreatePolarLineChartItem1
        '
        CreatePolarLineChartItem1.Caption = "Línea Polar"
        CreatePolarLineChartItem1.Description = "Mostrar tendencias para varias series y comparar sus valores para los mismos puntos" &
    " de argumentos en un gráfico circular basándose en los ángulos."
        CreatePolarLineChartItem1.Hint = "Mostrar tendencias para varias series y comparar sus valores para los mismos puntos" &
    " de argumentos en un gráfico circular basándose en los ángulos."
        CreatePolarLineChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image75"), System.Drawing.Image)
        '
        'CreatePolarAreaChartItem1
        '
        CreatePolarAreaChartItem1.Caption = "Área Polar"
        CreatePolarAreaChartItem1.Description = "Mostrar series como zonas en un gráfico circular basándose en los ángulos."
        CreatePolarAreaChartItem1.Hint = "Mostrar series como zonas en un gráfico circular basándose en los ángulos."
        CreatePolarAreaChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image76"), System.Drawing.Image)
        '
        'CreateScatterPolarLineChartItem1
        '
        CreateScatterPolarLineChartItem1.Caption = "Dispersión Polar línea"
        CreateScatterPolarLineChartItem1.Description = resources.GetString("CreateScatterPolarLineChartItem2.Description")
        CreateScatterPolarLineChartItem1.Hint = resources.GetString("CreateScatterPolarLineChartItem2.Hint")
        CreateScatterPolarLineChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image77"), System.Drawing.Image)
        '
        'ChartControlCommandGalleryItemGroupPolar1
        '
        ChartControlCommandGalleryItemGroupPolar1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CreatePolarPointChartItem1, CreatePolarLineChartItem1, CreatePolarAreaChartItem1, CreateScatterPolarLineChartItem1})
        '
        'CreateRangeBarChartItem1
        '
        CreateRangeBarChartItem1.Caption = "Rango de Columnas"
        CreateRangeBarChartItem1.Description = "Mostrar columnas verticales en el eje  Y (el eje de los valores). Cada columna rep" &
    "resenta un rango de datos para cada valor de argumento."
        CreateRangeBarChartItem1.Hint = "Mostrar columnas verticales en el eje  Y (el eje de los valores). Cada columna rep" &
    "resenta un rango de datos para cada valor de argumento."
        CreateRangeBarChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image78"), System.Drawing.Image)
        '
        'CreateSideBySideRangeBarChartItem1
        '
        CreateSideBySideRangeBarChartItem1.Caption = "Columnas Agrupadas por Rango"
        CreateSideBySideRangeBarChartItem1.Description = "Mostrar columnas de actividad de series distintas agrupadas por sus argumentos. Cada" &
    " columna representa un rango de datos con dos valores cada uno."
        CreateSideBySideRangeBarChartItem1.Hint = "Mostrar columnas de actividad de series distintas agrupadas por sus argumentos. Cada" &
    " columna representa un rango de datos con dos valores cada uno."
        CreateSideBySideRangeBarChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image79"), System.Drawing.Image)
        '
        'CreateRangeAreaChartItem2
        '
        CreateRangeAreaChartItem2.Caption = "Área de Rango"
        CreateRangeAreaChartItem2.Description = resources.GetString("CreateRangeAreaChartItem2.Description")
        CreateRangeAreaChartItem2.Hint = resources.GetString("CreateRangeAreaChartItem2.Hint")
        CreateRangeAreaChartItem2.ImageOptions.Image = CType(resources.GetObject("resource.Image80"), System.Drawing.Image)
        '
        'CreateRangeArea3DChartItem2
        '
        CreateRangeArea3DChartItem2.Caption = "Área de Rango en 3D"
        CreateRangeArea3DChartItem2.Description = resources.GetString("CreateRangeArea3DChartItem2.Description")
        CreateRangeArea3DChartItem2.Hint = resources.GetString("CreateRangeArea3DChartItem2.Hint")
        CreateRangeArea3DChartItem2.ImageOptions.Image = CType(resources.GetObject("resource.Image81"), System.Drawing.Image)
        '
        'ChartControlCommandGalleryItemGroupRange1
        '
        ChartControlCommandGalleryItemGroupRange1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CreateRangeBarChartItem1, CreateSideBySideRangeBarChartItem1, CreateRangeAreaChartItem2, CreateRangeArea3DChartItem2})
        '
        'CreateGanttChartItem1
        '
        CreateGanttChartItem1.Caption = "Gantt"
        CreateGanttChartItem1.Description = "Trazar distintas actividades durante el mismo periodo."
        CreateGanttChartItem1.Hint = "Trazar distintas actividades durante el mismo periodo."
        CreateGanttChartItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image82"), System.Drawing.Image)
        '
        'CreateSideBySideGanttChartItem2
        '
        CreateSideBySideGanttChartItem2.Caption = "Gantt Agrupado"
        CreateSideBySideGanttChartItem2.Description = resources.GetString("CreateSideBySideGanttChartItem2.Description")
        CreateSideBySideGanttChartItem2.Hint = resources.GetString("CreateSideBySideGanttChartItem2.Hint")
        CreateSideBySideGanttChartItem2.ImageOptions.Image = CType(resources.GetObject("resource.Image83"), System.Drawing.Image)
        '
        'ChartControlCommandGalleryItemGroupGantt1
        '
        ChartControlCommandGalleryItemGroupGantt1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {CreateGanttChartItem1, CreateSideBySideGanttChartItem2})
        '
        'CommandBarGalleryDropDown13
        '
        CommandBarGalleryDropDown13.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {ChartControlCommandGalleryItemGroupPoint1, ChartControlCommandGalleryItemGroupFunnel1, ChartControlCommandGalleryItemGroupFinancial1, ChartControlCommandGalleryItemGroupRadar1, ChartControlCommandGalleryItemGroupPolar1, ChartControlCommandGalleryItemGroupRange1, ChartControlCommandGalleryItemGroupGantt1})
        CommandBarGalleryDropDown13.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        CommandBarGalleryDropDown13.Gallery.RowCount = 9
        CommandBarGalleryDropDown13.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Hide
        CommandBarGalleryDropDown13.Manager = Nothing
        CommandBarGalleryDropDown13.Name = "CommandBarGalleryDropDown13"
        '
        'CommandBarGalleryDropDown14
        '
        CommandBarGalleryDropDown14.Gallery.AllowFilter = False
        CommandBarGalleryDropDown14.Gallery.Appearance.ItemCaptionAppearance.Hovered.Options.UseFont = True
        CommandBarGalleryDropDown14.Gallery.Appearance.ItemCaptionAppearance.Hovered.Options.UseTextOptions = True
        CommandBarGalleryDropDown14.Gallery.Appearance.ItemCaptionAppearance.Hovered.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        CommandBarGalleryDropDown14.Gallery.Appearance.ItemCaptionAppearance.Normal.Options.UseFont = True
        CommandBarGalleryDropDown14.Gallery.Appearance.ItemCaptionAppearance.Normal.Options.UseTextOptions = True
        CommandBarGalleryDropDown14.Gallery.Appearance.ItemCaptionAppearance.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        CommandBarGalleryDropDown14.Gallery.Appearance.ItemCaptionAppearance.Pressed.Options.UseFont = True
        CommandBarGalleryDropDown14.Gallery.Appearance.ItemCaptionAppearance.Pressed.Options.UseTextOptions = True
        CommandBarGalleryDropDown14.Gallery.Appearance.ItemCaptionAppearance.Pressed.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        CommandBarGalleryDropDown14.Gallery.Appearance.ItemDescriptionAppearance.Hovered.Options.UseFont = True
        CommandBarGalleryDropDown14.Gallery.Appearance.ItemDescriptionAppearance.Hovered.Options.UseTextOptions = True
        CommandBarGalleryDropDown14.Gallery.Appearance.ItemDescriptionAppearance.Hovered.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        CommandBarGalleryDropDown14.Gallery.Appearance.ItemDescriptionAppearance.Normal.Options.UseFont = True
        CommandBarGalleryDropDown14.Gallery.Appearance.ItemDescriptionAppearance.Normal.Options.UseTextOptions = True
        CommandBarGalleryDropDown14.Gallery.Appearance.ItemDescriptionAppearance.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        CommandBarGalleryDropDown14.Gallery.Appearance.ItemDescriptionAppearance.Pressed.Options.UseFont = True
        CommandBarGalleryDropDown14.Gallery.Appearance.ItemDescriptionAppearance.Pressed.Options.UseTextOptions = True
        CommandBarGalleryDropDown14.Gallery.Appearance.ItemDescriptionAppearance.Pressed.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        CommandBarGalleryDropDown14.Gallery.ColumnCount = 1
        CommandBarGalleryDropDown14.Gallery.ImageSize = New System.Drawing.Size(160, 10)
        CommandBarGalleryDropDown14.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.MiddleLeft
        CommandBarGalleryDropDown14.Gallery.ItemImageLocation = DevExpress.Utils.Locations.Left
        SkinPaddingEdges7.Bottom = -3
        SkinPaddingEdges7.Top = -3
        CommandBarGalleryDropDown14.Gallery.ItemImagePadding = SkinPaddingEdges7
        SkinPaddingEdges8.Bottom = -3
        SkinPaddingEdges8.Top = -3
        CommandBarGalleryDropDown14.Gallery.ItemTextPadding = SkinPaddingEdges8
        CommandBarGalleryDropDown14.Gallery.RowCount = 10
        CommandBarGalleryDropDown14.Gallery.ShowGroupCaption = False
        CommandBarGalleryDropDown14.Gallery.ShowItemText = True
        CommandBarGalleryDropDown14.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Hide
        CommandBarGalleryDropDown14.Manager = Nothing
        CommandBarGalleryDropDown14.Name = "CommandBarGalleryDropDown14"
        '
        'ChartVtos
        '
        ChartVtos.BorderOptions.Visibility = DevExpress.Utils.DefaultBoolean.[False]
        ChartVtos.Legend.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartVtos.Legend.MarkerMode = DevExpress.XtraCharts.LegendMarkerMode.CheckBoxAndMarker
        ChartVtos.Legend.Name = "Default Legend"
        ChartVtos.Legend.Visibility = DevExpress.Utils.DefaultBoolean.[False]
        Me.ChartVtos.Location = New System.Drawing.Point(1172, 24)
        Me.ChartVtos.Name = "ChartVtos"
        Me.ChartVtos.SeriesSerializable = New DevExpress.XtraCharts.Series(-1) {}
        Me.ChartVtos.Size = New System.Drawing.Size(572, 184)
        Me.ChartVtos.TabIndex = 1176
        CType(CreateLineChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateFullStackedLineChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateScatterLineChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateSplineChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateStackedLineChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateStepLineChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateLine3DChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateFullStackedLine3DChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateSpline3DChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateStackedLine3DChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateStepLine3DChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreatePieChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateDoughnutChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateNestedDoughnutChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreatePie3DChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateDoughnut3DChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateRotatedBarChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateRotatedFullStackedBarChartItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateRotatedSideBySideFullStackedBarChartItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateRotatedSideBySideStackedBarChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateRotatedStackedBarChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateAreaChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateFullStackedAreaChartItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateFullStackedSplineAreaChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateSplineAreaChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateStackedAreaChartItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateStackedSplineAreaChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateStepAreaChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateArea3DChartItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateFullStackedArea3DChartItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateFullStackedSplineArea3DChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateSplineArea3DChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateStackedArea3DChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateStackedSplineArea3DChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateStepArea3DChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreatePointChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateBubbleChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateFunnelChartItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateFunnel3DChartItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateStockChartItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateCandleStickChartItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateRadarPointChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateRadarLineChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateRadarAreaChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateScatterRadarLineChartItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreatePolarPointChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreatePolarLineChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreatePolarAreaChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateScatterPolarLineChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateRangeBarChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateSideBySideRangeBarChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateRangeAreaChartItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateRangeArea3DChartItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateGanttChartItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CreateSideBySideGanttChartItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CommandBarGalleryDropDown9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CommandBarGalleryDropDown10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CommandBarGalleryDropDown11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CommandBarGalleryDropDown12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CommandBarGalleryDropDown13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(CommandBarGalleryDropDown14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ChartVtos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
