' Exposes a summary panel's document totals as read/write properties that pass values straight to
' and from the EditValue of individual text editors. Each property is a thin pass-through with no
' calculation, rounding or validation. Callers fill the panel by assigning each total and read it
' back through the same property.
Partial Public Class ctlResumenIva
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public WithEvents txtPorGastosGestion As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtPorIrpf As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtImporteIrpf As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Public WithEvents editor that TotalDocumento reads and writes.
    ''' </summary>
    Public WithEvents txtTotalDoc As DevExpress.XtraEditors.TextEdit



    ''' <summary>
    ''' With no As clause these properties are typed Object, so getters hand back EditValue
    ''' unconverted and callers must convert it themselves.
    ''' </summary>
    Public Property TotalGC
        Get
            Return txtGastosGestion.EditValue
        End Get
        Set(value)
            txtGastosGestion.EditValue = value
        End Set
    End Property

    Public Property TotalBruto
        Get
            Return txtTotalBruto.EditValue
        End Get
        Set(value)
            txtTotalBruto.EditValue = value
        End Set
    End Property

    Public Property TotalDto
        Get
            Return txtTotalDto.EditValue
        End Get
        Set(value)
            txtTotalDto.EditValue = value
        End Set
    End Property

    ''' <summary>
    ''' Backed by txtImpDtoComer, so this property and that editor always hold the same value.
    ''' </summary>
    Public Property TotalDtoPP
        Get
            Return txtImpDtoComer.EditValue
        End Get
        Set(value)
            txtImpDtoComer.EditValue = value
        End Set
    End Property

    ''' <summary>
    ''' Backed by txtBaseImponiblePortes.
    ''' </summary>
    Public Property Portes
        Get
            Return txtBaseImponiblePortes.EditValue
        End Get
        Set(value)
            txtBaseImponiblePortes.EditValue = value
        End Set
    End Property


    Public Property BaseImponible
        Get
            Return txtTotalBI.EditValue
        End Get
        Set(value)
            txtTotalBI.EditValue = value
        End Set
    End Property

    Public Property TotalIva
        Get
            Return txtTotalIVA.EditValue
        End Get
        Set(value)
            txtTotalIVA.EditValue = value
        End Set
    End Property

    Public Property TotalRe
        Get
            Return txtTotalRE.EditValue
        End Get
        Set(value)
            txtTotalRE.EditValue = value
        End Set
    End Property

    ''' <summary>
    ''' Setting this only stores the value; it is not recomputed from the other totals.
    ''' </summary>
    Public Property TotalDocumento
        Get
            Return txtTotalDoc.EditValue
        End Get
        Set(value)
            txtTotalDoc.EditValue = value
        End Set
    End Property

End Class
