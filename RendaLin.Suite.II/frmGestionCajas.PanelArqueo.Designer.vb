Partial Class frmGestionCajas
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        txtTalC.EditValue = 0
        txtTalC.Location = New System.Drawing.Point(97, 71)
        txtTalC.Name = "txtTalC"
        txtTalC.Properties.AccessibleName = "Importe"
        txtTalC.Properties.AutoHeight = False
        txtTalC.Size = New System.Drawing.Size(71, 20)
        txtTalC.TabIndex = 1014
        'LabelControl8
        LabelControl8.Location = New System.Drawing.Point(128, 594)
        LabelControl8.Name = "LabelControl8"
        LabelControl8.Size = New System.Drawing.Size(40, 13)
        LabelControl8.TabIndex = 996
        LabelControl8.Text = "Importe"
        'LabelControl4
        LabelControl4.Location = New System.Drawing.Point(68, 594)
        LabelControl4.Name = "LabelControl4"
        LabelControl4.Size = New System.Drawing.Size(47, 13)
        LabelControl4.TabIndex = 995
        LabelControl4.Text = "Cantidad"
        'txtCant500
        txtCant500.EditValue = 0
        txtCant500.Location = New System.Drawing.Point(66, 446)
        txtCant500.Name = "txtCant500"
        txtCant500.Properties.AccessibleName = "Entero"
        txtCant500.Properties.AutoHeight = False
        txtCant500.Properties.NullValuePrompt = "0"
        txtCant500.Size = New System.Drawing.Size(47, 20)
        txtCant500.TabIndex = 949
        'LabelControl50
        LabelControl50.Location = New System.Drawing.Point(72, 431)
        LabelControl50.Name = "LabelControl50"
        LabelControl50.Size = New System.Drawing.Size(47, 13)
        LabelControl50.TabIndex = 946
        LabelControl50.Text = "Cantidad"
        'LabelControl68
        LabelControl68.Location = New System.Drawing.Point(14, 753)
        LabelControl68.Name = "LabelControl68"
        LabelControl68.Size = New System.Drawing.Size(30, 13)
        LabelControl68.TabIndex = 994
        LabelControl68.Text = "0,01 €"
        'LabelControl51
        LabelControl51.Location = New System.Drawing.Point(128, 431)
        LabelControl51.Name = "LabelControl51"
        LabelControl51.Size = New System.Drawing.Size(40, 13)
        LabelControl51.TabIndex = 947
        LabelControl51.Text = "Importe"
        'txtImp001
        txtImp001.EditValue = 0
        txtImp001.Enabled = False
        txtImp001.Location = New System.Drawing.Point(119, 749)
        txtImp001.Name = "txtImp001"
        txtImp001.Properties.AccessibleName = "Importe"
        txtImp001.Properties.AutoHeight = False
        txtImp001.Properties.NullValuePrompt = "0"
        txtImp001.Size = New System.Drawing.Size(47, 20)
        txtImp001.TabIndex = 993
        'LabelControl52
        LabelControl52.Location = New System.Drawing.Point(14, 431)
        LabelControl52.Name = "LabelControl52"
        LabelControl52.Size = New System.Drawing.Size(36, 13)
        LabelControl52.TabIndex = 948
        LabelControl52.Text = "Billetes"
        'txtCant001
        txtCant001.EditValue = 0
        txtCant001.Location = New System.Drawing.Point(66, 749)
        txtCant001.Name = "txtCant001"
        txtCant001.Properties.AccessibleName = "Entero"
        txtCant001.Properties.AutoHeight = False
        txtCant001.Properties.NullValuePrompt = "0"
        txtCant001.Size = New System.Drawing.Size(47, 20)
        txtCant001.TabIndex = 992
        'txtImp500
        txtImp500.EditValue = 0
        txtImp500.Enabled = False
        txtImp500.Location = New System.Drawing.Point(119, 446)
        txtImp500.Name = "txtImp500"
        txtImp500.Properties.AccessibleName = "Importe"
        txtImp500.Properties.AutoHeight = False
        txtImp500.Properties.NullValuePrompt = "0"
        txtImp500.Size = New System.Drawing.Size(47, 20)
        txtImp500.TabIndex = 950
        'LabelControl67
        LabelControl67.Location = New System.Drawing.Point(14, 733)
        LabelControl67.Name = "LabelControl67"
        LabelControl67.Size = New System.Drawing.Size(30, 13)
        LabelControl67.TabIndex = 991
        LabelControl67.Text = "0,02 €"
        'LabelControl53
        LabelControl53.Location = New System.Drawing.Point(14, 450)
        LabelControl53.Name = "LabelControl53"
        LabelControl53.Size = New System.Drawing.Size(27, 13)
        LabelControl53.TabIndex = 951
        LabelControl53.Text = "500 €"
        'txtImp002
        txtImp002.EditValue = 0
        txtImp002.Enabled = False
        txtImp002.Location = New System.Drawing.Point(119, 729)
        txtImp002.Name = "txtImp002"
        txtImp002.Properties.AccessibleName = "Importe"
        txtImp002.Properties.AutoHeight = False
        txtImp002.Properties.NullValuePrompt = "0"
        txtImp002.Size = New System.Drawing.Size(47, 20)
        txtImp002.TabIndex = 990
        'txtTotalArqueo
        txtTotalArqueo.EditValue = 0
        txtTotalArqueo.Enabled = False
        txtTotalArqueo.Location = New System.Drawing.Point(66, 794)
        txtTotalArqueo.Name = "txtTotalArqueo"
        txtTotalArqueo.Properties.AccessibleName = "Importe"
        txtTotalArqueo.Properties.AutoHeight = False
        txtTotalArqueo.Properties.NullValuePrompt = "0"
        txtTotalArqueo.Size = New System.Drawing.Size(71, 23)
        txtTotalArqueo.TabIndex = 1024
        'txtCant200
        txtCant200.EditValue = 0
        txtCant200.Location = New System.Drawing.Point(66, 466)
        txtCant200.Name = "txtCant200"
        txtCant200.Properties.AccessibleName = "Entero"
        txtCant200.Properties.AutoHeight = False
        txtCant200.Properties.NullValuePrompt = "0"
        txtCant200.Size = New System.Drawing.Size(47, 20)
        txtCant200.TabIndex = 952
        'txtCant002
        txtCant002.EditValue = 0
        txtCant002.Location = New System.Drawing.Point(66, 729)
        txtCant002.Name = "txtCant002"
        txtCant002.Properties.AccessibleName = "Entero"
        txtCant002.Properties.AutoHeight = False
        txtCant002.Properties.NullValuePrompt = "0"
        txtCant002.Size = New System.Drawing.Size(47, 20)
        txtCant002.TabIndex = 989
        'txtImp200
        txtImp200.EditValue = 0
        txtImp200.Enabled = False
        txtImp200.Location = New System.Drawing.Point(119, 466)
        txtImp200.Name = "txtImp200"
        txtImp200.Properties.AccessibleName = "Importe"
        txtImp200.Properties.AutoHeight = False
        txtImp200.Properties.NullValuePrompt = "0"
        txtImp200.Size = New System.Drawing.Size(47, 20)
        txtImp200.TabIndex = 953
        'LabelControl66
        LabelControl66.Location = New System.Drawing.Point(14, 713)
        LabelControl66.Name = "LabelControl66"
        LabelControl66.Size = New System.Drawing.Size(30, 13)
        LabelControl66.TabIndex = 988
        LabelControl66.Text = "0,05 €"
        'LabelControl54
        LabelControl54.Location = New System.Drawing.Point(14, 470)
        LabelControl54.Name = "LabelControl54"
        LabelControl54.Size = New System.Drawing.Size(27, 13)
        LabelControl54.TabIndex = 954
        LabelControl54.Text = "200 €"
        'LabelControl79
        LabelControl79.Location = New System.Drawing.Point(68, 777)
        LabelControl79.Name = "LabelControl79"
        LabelControl79.Size = New System.Drawing.Size(67, 13)
        LabelControl79.TabIndex = 1005
        LabelControl79.Text = "Total Arqueo"
        'txtImp005
        txtImp005.EditValue = 0
        txtImp005.Enabled = False
        txtImp005.Location = New System.Drawing.Point(119, 709)
        txtImp005.Name = "txtImp005"
        txtImp005.Properties.AccessibleName = "Importe"
        txtImp005.Properties.AutoHeight = False
        txtImp005.Properties.NullValuePrompt = "0"
        txtImp005.Size = New System.Drawing.Size(47, 20)
        txtImp005.TabIndex = 987
        'txtCant100
        txtCant100.EditValue = 0
        txtCant100.Location = New System.Drawing.Point(66, 486)
        txtCant100.Name = "txtCant100"
        txtCant100.Properties.AccessibleName = "Entero"
        txtCant100.Properties.AutoHeight = False
        txtCant100.Properties.NullValuePrompt = "0"
        txtCant100.Size = New System.Drawing.Size(47, 20)
        txtCant100.TabIndex = 955
        'txtCant005
        txtCant005.EditValue = 0
        txtCant005.Location = New System.Drawing.Point(66, 709)
        txtCant005.Name = "txtCant005"
        txtCant005.Properties.AccessibleName = "Entero"
        txtCant005.Properties.AutoHeight = False
        txtCant005.Properties.NullValuePrompt = "0"
        txtCant005.Size = New System.Drawing.Size(47, 20)
        txtCant005.TabIndex = 986
        'txtImp100
        txtImp100.EditValue = 0
        txtImp100.Enabled = False
        txtImp100.Location = New System.Drawing.Point(119, 486)
        txtImp100.Name = "txtImp100"
        txtImp100.Properties.AccessibleName = "Importe"
        txtImp100.Properties.AutoHeight = False
        txtImp100.Properties.NullValuePrompt = "0"
        txtImp100.Size = New System.Drawing.Size(47, 20)
        txtImp100.TabIndex = 956
        'LabelControl65
        LabelControl65.Location = New System.Drawing.Point(14, 693)
        LabelControl65.Name = "LabelControl65"
        LabelControl65.Size = New System.Drawing.Size(30, 13)
        LabelControl65.TabIndex = 985
        LabelControl65.Text = "0,10 €"
        'LabelControl55
        LabelControl55.Location = New System.Drawing.Point(14, 490)
        LabelControl55.Name = "LabelControl55"
        LabelControl55.Size = New System.Drawing.Size(27, 13)
        LabelControl55.TabIndex = 957
        LabelControl55.Text = "100 €"
        'txtImp010
        txtImp010.EditValue = 0
        txtImp010.Enabled = False
        txtImp010.Location = New System.Drawing.Point(119, 689)
        txtImp010.Name = "txtImp010"
        txtImp010.Properties.AccessibleName = "Importe"
        txtImp010.Properties.AutoHeight = False
        txtImp010.Properties.NullValuePrompt = "0"
        txtImp010.Size = New System.Drawing.Size(47, 20)
        txtImp010.TabIndex = 984
        'txtCant50
        txtCant50.EditValue = 0
        txtCant50.Location = New System.Drawing.Point(66, 506)
        txtCant50.Name = "txtCant50"
        txtCant50.Properties.AccessibleName = "Entero"
        txtCant50.Properties.AutoHeight = False
        txtCant50.Properties.NullValuePrompt = "0"
        txtCant50.Size = New System.Drawing.Size(47, 20)
        txtCant50.TabIndex = 958
        'txtCant010
        txtCant010.EditValue = 0
        txtCant010.Location = New System.Drawing.Point(66, 689)
        txtCant010.Name = "txtCant010"
        txtCant010.Properties.AccessibleName = "Entero"
        txtCant010.Properties.AutoHeight = False
        txtCant010.Properties.NullValuePrompt = "0"
        txtCant010.Size = New System.Drawing.Size(47, 20)
        txtCant010.TabIndex = 983
        'txtImp50
        txtImp50.EditValue = 0
        txtImp50.Enabled = False
        txtImp50.Location = New System.Drawing.Point(119, 506)
        txtImp50.Name = "txtImp50"
        txtImp50.Properties.AccessibleName = "Importe"
        txtImp50.Properties.AutoHeight = False
        txtImp50.Properties.NullValuePrompt = "0"
        txtImp50.Size = New System.Drawing.Size(47, 20)
        txtImp50.TabIndex = 959
        'LabelControl64
        LabelControl64.Location = New System.Drawing.Point(14, 673)
        LabelControl64.Name = "LabelControl64"
        LabelControl64.Size = New System.Drawing.Size(30, 13)
        LabelControl64.TabIndex = 982
        LabelControl64.Text = "0,20 €"
        'LabelControl56
        LabelControl56.Location = New System.Drawing.Point(14, 510)
        LabelControl56.Name = "LabelControl56"
        LabelControl56.Size = New System.Drawing.Size(21, 13)
        LabelControl56.TabIndex = 960
        LabelControl56.Text = "50 €"
        'txtImp020
        txtImp020.EditValue = 0
        txtImp020.Enabled = False
        txtImp020.Location = New System.Drawing.Point(119, 669)
        txtImp020.Name = "txtImp020"
        txtImp020.Properties.AccessibleName = "Importe"
        txtImp020.Properties.AutoHeight = False
        txtImp020.Properties.NullValuePrompt = "0"
        txtImp020.Size = New System.Drawing.Size(47, 20)
        txtImp020.TabIndex = 981
        'txtCant20
        txtCant20.EditValue = 0
        txtCant20.Location = New System.Drawing.Point(66, 526)
        txtCant20.Name = "txtCant20"
        txtCant20.Properties.AccessibleName = "Entero"
        txtCant20.Properties.AutoHeight = False
        txtCant20.Properties.NullValuePrompt = "0"
        txtCant20.Size = New System.Drawing.Size(47, 20)
        txtCant20.TabIndex = 961
        'txtCant020
        txtCant020.EditValue = 0
        txtCant020.Location = New System.Drawing.Point(66, 669)
        txtCant020.Name = "txtCant020"
        txtCant020.Properties.AccessibleName = "Entero"
        txtCant020.Properties.AutoHeight = False
        txtCant020.Properties.NullValuePrompt = "0"
        txtCant020.Size = New System.Drawing.Size(47, 20)
        txtCant020.TabIndex = 980
        'txtImp20
        txtImp20.EditValue = 0
        txtImp20.Enabled = False
        txtImp20.Location = New System.Drawing.Point(119, 526)
        txtImp20.Name = "txtImp20"
        txtImp20.Properties.AccessibleName = "Importe"
        txtImp20.Properties.AutoHeight = False
        txtImp20.Properties.NullValuePrompt = "0"
        txtImp20.Size = New System.Drawing.Size(47, 20)
        txtImp20.TabIndex = 962
        'LabelControl63
        LabelControl63.Location = New System.Drawing.Point(14, 653)
        LabelControl63.Name = "LabelControl63"
        LabelControl63.Size = New System.Drawing.Size(30, 13)
        LabelControl63.TabIndex = 979
        LabelControl63.Text = "0,50 €"
        'LabelControl57
        LabelControl57.Location = New System.Drawing.Point(14, 530)
        LabelControl57.Name = "LabelControl57"
        LabelControl57.Size = New System.Drawing.Size(21, 13)
        LabelControl57.TabIndex = 963
        LabelControl57.Text = "20 €"
        'txtImp050
        txtImp050.EditValue = 0
        txtImp050.Enabled = False
        txtImp050.Location = New System.Drawing.Point(119, 649)
        txtImp050.Name = "txtImp050"
        txtImp050.Properties.AccessibleName = "Importe"
        txtImp050.Properties.AutoHeight = False
        txtImp050.Properties.NullValuePrompt = "0"
        txtImp050.Size = New System.Drawing.Size(47, 20)
        txtImp050.TabIndex = 978
        'txtCant10
        txtCant10.EditValue = 0
        txtCant10.Location = New System.Drawing.Point(66, 546)
        txtCant10.Name = "txtCant10"
        txtCant10.Properties.AccessibleName = "Entero"
        txtCant10.Properties.AutoHeight = False
        txtCant10.Properties.NullValuePrompt = "0"
        txtCant10.Size = New System.Drawing.Size(47, 20)
        txtCant10.TabIndex = 964
        'txtCant050
        txtCant050.EditValue = 0
        txtCant050.Location = New System.Drawing.Point(66, 649)
        txtCant050.Name = "txtCant050"
        txtCant050.Properties.AccessibleName = "Entero"
        txtCant050.Properties.AutoHeight = False
        txtCant050.Properties.NullValuePrompt = "0"
        txtCant050.Size = New System.Drawing.Size(47, 20)
        txtCant050.TabIndex = 977
        'txtImp10
        txtImp10.EditValue = 0
        txtImp10.Enabled = False
        txtImp10.Location = New System.Drawing.Point(119, 546)
        txtImp10.Name = "txtImp10"
        txtImp10.Properties.AccessibleName = "Importe"
        txtImp10.Properties.AutoHeight = False
        txtImp10.Properties.NullValuePrompt = "0"
        txtImp10.Size = New System.Drawing.Size(47, 20)
        txtImp10.TabIndex = 965
        'LabelControl62
        LabelControl62.Location = New System.Drawing.Point(14, 633)
        LabelControl62.Name = "LabelControl62"
        LabelControl62.Size = New System.Drawing.Size(15, 13)
        LabelControl62.TabIndex = 976
        LabelControl62.Text = "1 €"
        'LabelControl58
        LabelControl58.Location = New System.Drawing.Point(14, 550)
        LabelControl58.Name = "LabelControl58"
        LabelControl58.Size = New System.Drawing.Size(21, 13)
        LabelControl58.TabIndex = 966
        LabelControl58.Text = "10 €"
        'txtImp1
        txtImp1.EditValue = 0
        txtImp1.Enabled = False
        txtImp1.Location = New System.Drawing.Point(119, 629)
        txtImp1.Name = "txtImp1"
        txtImp1.Properties.AccessibleName = "Importe"
        txtImp1.Properties.AutoHeight = False
        txtImp1.Properties.NullValuePrompt = "0"
        txtImp1.Size = New System.Drawing.Size(47, 20)
        txtImp1.TabIndex = 975
        'txtCant5
        txtCant5.EditValue = 0
        txtCant5.Location = New System.Drawing.Point(66, 566)
        txtCant5.Name = "txtCant5"
        txtCant5.Properties.AccessibleName = "Entero"
        txtCant5.Properties.AutoHeight = False
        txtCant5.Properties.NullValuePrompt = "0"
        txtCant5.Size = New System.Drawing.Size(47, 20)
        txtCant5.TabIndex = 967
        'txtCant1
        txtCant1.EditValue = 0
        txtCant1.Location = New System.Drawing.Point(66, 629)
        txtCant1.Name = "txtCant1"
        txtCant1.Properties.AccessibleName = "Entero"
        txtCant1.Properties.AutoHeight = False
        txtCant1.Properties.NullValuePrompt = "0"
        txtCant1.Size = New System.Drawing.Size(47, 20)
        txtCant1.TabIndex = 974
        'txtImp5
        txtImp5.EditValue = 0
        txtImp5.Enabled = False
        txtImp5.Location = New System.Drawing.Point(119, 566)
        txtImp5.Name = "txtImp5"
        txtImp5.Properties.AccessibleName = "Importe"
        txtImp5.Properties.AutoHeight = False
        txtImp5.Properties.NullValuePrompt = "0"
        txtImp5.Size = New System.Drawing.Size(47, 20)
        txtImp5.TabIndex = 968
        'LabelControl60
        LabelControl60.Location = New System.Drawing.Point(14, 613)
        LabelControl60.Name = "LabelControl60"
        LabelControl60.Size = New System.Drawing.Size(15, 13)
        LabelControl60.TabIndex = 973
        LabelControl60.Text = "2 €"
        'LabelControl59
        LabelControl59.Location = New System.Drawing.Point(14, 570)
        LabelControl59.Name = "LabelControl59"
        LabelControl59.Size = New System.Drawing.Size(15, 13)
        LabelControl59.TabIndex = 969
        LabelControl59.Text = "5 €"
        'txtImp2
        txtImp2.EditValue = 0
        txtImp2.Enabled = False
        txtImp2.Location = New System.Drawing.Point(119, 609)
        txtImp2.Name = "txtImp2"
        txtImp2.Properties.AccessibleName = "Importe"
        txtImp2.Properties.AutoHeight = False
        txtImp2.Properties.NullValuePrompt = "0"
        txtImp2.Size = New System.Drawing.Size(47, 20)
        txtImp2.TabIndex = 972
        'txtCant2
        txtCant2.EditValue = 0
        txtCant2.Location = New System.Drawing.Point(66, 609)
        txtCant2.Name = "txtCant2"
        txtCant2.Properties.AccessibleName = "Entero"
        txtCant2.Properties.AutoHeight = False
        txtCant2.Properties.NullValuePrompt = "0"
        txtCant2.Size = New System.Drawing.Size(47, 20)
        txtCant2.TabIndex = 971
        'LabelControl61
        LabelControl61.Location = New System.Drawing.Point(14, 594)
        LabelControl61.Name = "LabelControl61"
        LabelControl61.Size = New System.Drawing.Size(48, 13)
        LabelControl61.TabIndex = 970
        LabelControl61.Text = "Monedas"
        'LabelControl19
        LabelControl19.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl19.Appearance.Options.UseFont = True
        LabelControl19.Location = New System.Drawing.Point(987, 6)
        LabelControl19.Name = "LabelControl19"
        LabelControl19.Size = New System.Drawing.Size(42, 15)
        LabelControl19.TabIndex = 1336
        LabelControl19.Text = "ID CAJA"
        LabelControl19.Visible = False
        'lblCtaCaja
        lblCtaCaja.EditValue = ""
        lblCtaCaja.Enabled = False
        lblCtaCaja.EnterMoveNextControl = True
        lblCtaCaja.Location = New System.Drawing.Point(26, 23)
        lblCtaCaja.Name = "lblCtaCaja"
        lblCtaCaja.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblCtaCaja.Properties.Appearance.Options.UseFont = True
        lblCtaCaja.Properties.AutoHeight = False
        lblCtaCaja.Size = New System.Drawing.Size(79, 23)
        lblCtaCaja.TabIndex = 1334
        lblCtaCaja.Tag = ""
        'txtImporteTotalCaja
        txtImporteTotalCaja.EditValue = 0
        txtImporteTotalCaja.Enabled = False
        txtImporteTotalCaja.Location = New System.Drawing.Point(879, 23)
        txtImporteTotalCaja.Name = "txtImporteTotalCaja"
        txtImporteTotalCaja.Properties.AccessibleName = "Importe"
        txtImporteTotalCaja.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtImporteTotalCaja.Properties.Appearance.Options.UseFont = True
        txtImporteTotalCaja.Properties.Appearance.Options.UseTextOptions = True
        txtImporteTotalCaja.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImporteTotalCaja.Properties.AutoHeight = False
        txtImporteTotalCaja.Size = New System.Drawing.Size(94, 23)
        txtImporteTotalCaja.TabIndex = 465
        'txtIdCaja
        txtIdCaja.Location = New System.Drawing.Point(987, 23)
        txtIdCaja.Name = "txtIdCaja"
        txtIdCaja.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtIdCaja.Properties.Appearance.Options.UseFont = True
        txtIdCaja.Properties.AutoHeight = False
        txtIdCaja.Size = New System.Drawing.Size(76, 23)
        txtIdCaja.TabIndex = 959
        txtIdCaja.Visible = False
        'LabelControl1
        LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl1.Appearance.Options.UseFont = True
        LabelControl1.Location = New System.Drawing.Point(26, 6)
        LabelControl1.Name = "LabelControl1"
        LabelControl1.Size = New System.Drawing.Size(64, 15)
        LabelControl1.TabIndex = 1335
        LabelControl1.Text = "Cuenta Caja"
        'txtTotPagos
        txtTotPagos.EditValue = 0
        txtTotPagos.Enabled = False
        txtTotPagos.Location = New System.Drawing.Point(771, 23)
        txtTotPagos.Name = "txtTotPagos"
        txtTotPagos.Properties.AccessibleName = "Importe"
        txtTotPagos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtTotPagos.Properties.Appearance.Options.UseFont = True
        txtTotPagos.Properties.Appearance.Options.UseTextOptions = True
        txtTotPagos.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtTotPagos.Properties.AutoHeight = False
        txtTotPagos.Size = New System.Drawing.Size(94, 23)
        txtTotPagos.TabIndex = 464
        'txtTotCobros
        txtTotCobros.EditValue = 0
        txtTotCobros.Enabled = False
        txtTotCobros.Location = New System.Drawing.Point(663, 23)
        txtTotCobros.Name = "txtTotCobros"
        txtTotCobros.Properties.AccessibleName = "Importe"
        txtTotCobros.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtTotCobros.Properties.Appearance.Options.UseFont = True
        txtTotCobros.Properties.Appearance.Options.UseTextOptions = True
        txtTotCobros.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtTotCobros.Properties.AutoHeight = False
        txtTotCobros.Size = New System.Drawing.Size(94, 23)
        txtTotCobros.TabIndex = 463
        'LabelControl2
        LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl2.Appearance.Options.UseFont = True
        LabelControl2.Location = New System.Drawing.Point(115, 6)
        LabelControl2.Name = "LabelControl2"
        LabelControl2.Size = New System.Drawing.Size(23, 15)
        LabelControl2.TabIndex = 1
        LabelControl2.Text = "Caja"
        'txtSaldoInicial
        txtSaldoInicial.EditValue = 0
        txtSaldoInicial.Location = New System.Drawing.Point(555, 23)
        txtSaldoInicial.Name = "txtSaldoInicial"
        txtSaldoInicial.Properties.AccessibleName = "Importe"
        txtSaldoInicial.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtSaldoInicial.Properties.Appearance.Options.UseFont = True
        txtSaldoInicial.Properties.Appearance.Options.UseTextOptions = True
        txtSaldoInicial.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtSaldoInicial.Properties.AutoHeight = False
        txtSaldoInicial.Size = New System.Drawing.Size(94, 23)
        txtSaldoInicial.TabIndex = 462
        'LabelControl3
        LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl3.Appearance.Options.UseFont = True
        LabelControl3.Location = New System.Drawing.Point(418, 6)
        LabelControl3.Name = "LabelControl3"
        LabelControl3.Size = New System.Drawing.Size(80, 15)
        LabelControl3.TabIndex = 2
        LabelControl3.Text = "Fecha Apertura"
        'lblSaldo
        lblSaldo.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblSaldo.Appearance.Options.UseFont = True
        lblSaldo.Location = New System.Drawing.Point(573, 6)
        lblSaldo.Name = "lblSaldo"
        lblSaldo.Size = New System.Drawing.Size(80, 15)
        lblSaldo.TabIndex = 3
        lblSaldo.Text = "SALDO INICIAL"
        'slueCajas
        slueCajas.EditValue = "pa"
        slueCajas.EnterMoveNextControl = True
        slueCajas.Location = New System.Drawing.Point(115, 23)
        slueCajas.Name = "slueCajas"
        slueCajas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        slueCajas.Properties.Appearance.Options.UseFont = True
        slueCajas.Properties.AutoHeight = False
        slueCajas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        slueCajas.Properties.NullText = ""
        slueCajas.Properties.PopupView = slueViewCajas
        slueCajas.Size = New System.Drawing.Size(290, 23)
        slueCajas.TabIndex = 924
        slueCajas.Tag = ""
        'slueViewCajas
        slueViewCajas.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueViewCajas.Name = "slueViewCajas"
        slueViewCajas.OptionsFind.FindDelay = 100
        slueViewCajas.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        slueViewCajas.OptionsSelection.EnableAppearanceFocusedCell = False
        slueViewCajas.OptionsView.ShowGroupPanel = False
        'dtFecha
        dtFecha.EditValue = Nothing
        dtFecha.Location = New System.Drawing.Point(411, 23)
        dtFecha.Name = "dtFecha"
        dtFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtFecha.Properties.Appearance.Options.UseFont = True
        dtFecha.Properties.AutoHeight = False
        dtFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFecha.Size = New System.Drawing.Size(83, 23)
        dtFecha.TabIndex = 459
        'LabelControl5
        LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl5.Appearance.Options.UseFont = True
        LabelControl5.Location = New System.Drawing.Point(672, 6)
        LabelControl5.Name = "LabelControl5"
        LabelControl5.Size = New System.Drawing.Size(84, 15)
        LabelControl5.TabIndex = 4
        LabelControl5.Text = "TOTAL COBROS"
        'LabelControl6
        LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl6.Appearance.Options.UseFont = True
        LabelControl6.Location = New System.Drawing.Point(782, 6)
        LabelControl6.Name = "LabelControl6"
        LabelControl6.Size = New System.Drawing.Size(76, 15)
        LabelControl6.TabIndex = 5
        LabelControl6.Text = "TOTAL PAGOS"
        'LabelControl7
        LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl7.Appearance.Options.UseFont = True
        LabelControl7.Location = New System.Drawing.Point(899, 6)
        LabelControl7.Name = "LabelControl7"
        LabelControl7.Size = New System.Drawing.Size(66, 15)
        LabelControl7.TabIndex = 6
        LabelControl7.Text = "TOTAL CAJA"
        'LabelControl14
        LabelControl14.Location = New System.Drawing.Point(14, 303)
        LabelControl14.Name = "LabelControl14"
        LabelControl14.Size = New System.Drawing.Size(43, 13)
        LabelControl14.TabIndex = 1028
        LabelControl14.Text = "Tarjetas:"
        'LabelControl15
        LabelControl15.Location = New System.Drawing.Point(14, 281)
        LabelControl15.Name = "LabelControl15"
        LabelControl15.Size = New System.Drawing.Size(48, 13)
        LabelControl15.TabIndex = 1027
        LabelControl15.Text = "Efectivos:"
        'LabelControl16
        LabelControl16.Location = New System.Drawing.Point(14, 369)
        LabelControl16.Name = "LabelControl16"
        LabelControl16.Size = New System.Drawing.Size(29, 13)
        LabelControl16.TabIndex = 1031
        LabelControl16.Text = "Total:"
        'LabelControl20
        LabelControl20.Location = New System.Drawing.Point(14, 347)
        LabelControl20.Name = "LabelControl20"
        LabelControl20.Size = New System.Drawing.Size(43, 13)
        LabelControl20.TabIndex = 1030
        LabelControl20.Text = "Pagarés:"
        'LabelControl21
        LabelControl21.Location = New System.Drawing.Point(14, 325)
        LabelControl21.Name = "LabelControl21"
        LabelControl21.Size = New System.Drawing.Size(43, 13)
        LabelControl21.TabIndex = 1029
        LabelControl21.Text = "Talones:"
        'LabelControl9
        LabelControl9.Location = New System.Drawing.Point(14, 178)
        LabelControl9.Name = "LabelControl9"
        LabelControl9.Size = New System.Drawing.Size(43, 13)
        LabelControl9.TabIndex = 1023
        LabelControl9.Text = "Tarjetas:"
        'LabelControl10
        LabelControl10.Location = New System.Drawing.Point(14, 156)
        LabelControl10.Name = "LabelControl10"
        LabelControl10.Size = New System.Drawing.Size(48, 13)
        LabelControl10.TabIndex = 1022
        LabelControl10.Text = "Efectivos:"
        'LabelControl11
        LabelControl11.Location = New System.Drawing.Point(14, 244)
        LabelControl11.Name = "LabelControl11"
        LabelControl11.Size = New System.Drawing.Size(29, 13)
        LabelControl11.TabIndex = 1026
        LabelControl11.Text = "Total:"
        'LabelControl12
        LabelControl12.Location = New System.Drawing.Point(14, 222)
        LabelControl12.Name = "LabelControl12"
        LabelControl12.Size = New System.Drawing.Size(43, 13)
        LabelControl12.TabIndex = 1025
        LabelControl12.Text = "Pagarés:"
        'LabelControl13
        LabelControl13.Location = New System.Drawing.Point(14, 200)
        LabelControl13.Name = "LabelControl13"
        LabelControl13.Size = New System.Drawing.Size(43, 13)
        LabelControl13.TabIndex = 1024
        LabelControl13.Text = "Talones:"
        'PanelControl2
        PanelControl2.Controls.Add(lblCtaCaja)
        PanelControl2.Controls.Add(LabelControl19)
        PanelControl2.Controls.Add(LabelControl7)
        PanelControl2.Controls.Add(LabelControl6)
        PanelControl2.Controls.Add(txtImporteTotalCaja)
        PanelControl2.Controls.Add(LabelControl5)
        PanelControl2.Controls.Add(txtIdCaja)
        PanelControl2.Controls.Add(dtFecha)
        PanelControl2.Controls.Add(LabelControl1)
        PanelControl2.Controls.Add(slueCajas)
        PanelControl2.Controls.Add(txtTotPagos)
        PanelControl2.Controls.Add(lblSaldo)
        PanelControl2.Controls.Add(txtTotCobros)
        PanelControl2.Controls.Add(LabelControl3)
        PanelControl2.Controls.Add(LabelControl2)
        PanelControl2.Controls.Add(txtSaldoInicial)
        PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        PanelControl2.Location = New System.Drawing.Point(164, 64)
        PanelControl2.Name = "PanelControl2"
        PanelControl2.Size = New System.Drawing.Size(1583, 52)
        PanelControl2.TabIndex = 2
        'PanelControl4
        PanelControl4.Controls.Add(btnguardarArqueo)
        PanelControl4.Controls.Add(LabelControl37)
        PanelControl4.Controls.Add(txtCant500)
        PanelControl4.Controls.Add(LabelControl33)
        PanelControl4.Controls.Add(LabelControl52)
        PanelControl4.Controls.Add(LabelControl59)
        PanelControl4.Controls.Add(chkBloquear)
        PanelControl4.Controls.Add(txtImp005)
        PanelControl4.Controls.Add(LabelControl73)
        PanelControl4.Controls.Add(LabelControl8)
        PanelControl4.Controls.Add(LabelControl14)
        PanelControl4.Controls.Add(txtCant005)
        PanelControl4.Controls.Add(txtTarP)
        PanelControl4.Controls.Add(txtImp5)
        PanelControl4.Controls.Add(LabelControl15)
        PanelControl4.Controls.Add(LabelControl65)
        PanelControl4.Controls.Add(txtPagP)
        PanelControl4.Controls.Add(txtCant5)
        PanelControl4.Controls.Add(LabelControl16)
        PanelControl4.Controls.Add(LabelControl66)
        PanelControl4.Controls.Add(txtTalP)
        PanelControl4.Controls.Add(LabelControl4)
        PanelControl4.Controls.Add(LabelControl20)
        PanelControl4.Controls.Add(txtImp010)
        PanelControl4.Controls.Add(LabelControl71)
        PanelControl4.Controls.Add(LabelControl58)
        PanelControl4.Controls.Add(LabelControl21)
        PanelControl4.Controls.Add(txtCant002)
        PanelControl4.Controls.Add(txtTotalP)
        PanelControl4.Controls.Add(txtImp10)
        PanelControl4.Controls.Add(LabelControl9)
        PanelControl4.Controls.Add(txtCant010)
        PanelControl4.Controls.Add(LabelControl75)
        PanelControl4.Controls.Add(txtCant10)
        PanelControl4.Controls.Add(LabelControl10)
        PanelControl4.Controls.Add(LabelControl64)
        PanelControl4.Controls.Add(LabelControl76)
        PanelControl4.Controls.Add(LabelControl57)
        PanelControl4.Controls.Add(LabelControl11)
        PanelControl4.Controls.Add(txtImp002)
        PanelControl4.Controls.Add(LabelControl77)
        PanelControl4.Controls.Add(txtImp20)
        PanelControl4.Controls.Add(LabelControl12)
        PanelControl4.Controls.Add(txtImp020)
        PanelControl4.Controls.Add(txtEfeP)
        PanelControl4.Controls.Add(LabelControl68)
        PanelControl4.Controls.Add(LabelControl13)
        PanelControl4.Controls.Add(txtCant020)
        PanelControl4.Controls.Add(LabelControl72)
        PanelControl4.Controls.Add(LabelControl50)
    End Sub
End Class
