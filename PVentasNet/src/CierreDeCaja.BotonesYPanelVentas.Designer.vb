Partial Class CierreDeCaja
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CierreDeCaja))
        Me.JrBtnNet17.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.billboard
        Me.JrBtnNet17.BordeEsquinaMixto = True
        Me.JrBtnNet17.BotonBisel = CType(2, Short)
        Me.JrBtnNet17.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.InsideSolid
        Me.JrBtnNet17.BotonBordeBisel = CType(2, Short)
        Me.JrBtnNet17.BotonBordeMeseta = CType(1, Short)
        Me.JrBtnNet17.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet17.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet17.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet17.BotonColorFondo = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet17.BotonGradiente = JRBtnNets.JRBtnNet.Fade.BottomToUp
        Me.JrBtnNet17.BotRedondeo = CType(0, Short)
        Me.JrBtnNet17.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.NODRAW
        Me.JrBtnNet17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet17.Función = JRBtnNets.JRBtnNet.FuncConstants.clsClose
        Me.JrBtnNet17.Location = New System.Drawing.Point(540, 144)
        Me.JrBtnNet17.Name = "JrBtnNet17"
        Me.JrBtnNet17.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet17.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet17.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.ShapeLeft
        Me.JrBtnNet17.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.SHTop
        Me.JrBtnNet17.ShapeAlto = CType(60, Short)
        Me.JrBtnNet17.ShapeAncho = CType(180, Short)
        Me.JrBtnNet17.ShapeBorde = CType(1, Short)
        Me.JrBtnNet17.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet17.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.bxSolido
        Me.JrBtnNet17.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet17.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.bxDiagonalCross
        Me.JrBtnNet17.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Border
        Me.JrBtnNet17.Size = New System.Drawing.Size(195, 28)
        Me.JrBtnNet17.T3D = JRBtnNets.JRBtnNet.TextConstants.Externo
        Me.JrBtnNet17.T3DBisel = CType(10, Short)
        Me.JrBtnNet17.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet17.T3DProfSombra = CType(10, Short)
        Me.JrBtnNet17.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.JrBtnNet17.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet17.TabIndex = 253
        Me.JrBtnNet17.Text = "JrBtnNet17"
        Me.JrBtnNet17.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.TextCenter
        Me.JrBtnNet17.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Textmiddle
        Me.JrBtnNet17.Texto = "0"
        Me.JrBtnNet17.TextoColor = System.Drawing.Color.Black
        Me.JrBtnNet17.TextoFadeX = CType(0, Short)
        Me.JrBtnNet17.TextoFadeY = CType(0, Short)
        Me.JrBtnNet17.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet17.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.ALaIzquerda
        Me.JrBtnNet17.TextoOrwide = CType(0, Short)
        Me.JrBtnNet17.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.none
        Me.JrBtnNet17.Value = False
        '
        'JrBtnNet18
        '
        Me.JrBtnNet18.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.iceCube
        Me.JrBtnNet18.BordeEsquinaMixto = True
        Me.JrBtnNet18.BotonBisel = CType(1, Short)
        Me.JrBtnNet18.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.noBorde
        Me.JrBtnNet18.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet18.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet18.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet18.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet18.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet18.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet18.BotonGradiente = JRBtnNets.JRBtnNet.Fade.BottomToUp
        Me.JrBtnNet18.BotRedondeo = CType(3, Short)
        Me.JrBtnNet18.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.NODRAW
        Me.JrBtnNet18.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet18.Función = JRBtnNets.JRBtnNet.FuncConstants.clsClose
        Me.JrBtnNet18.Location = New System.Drawing.Point(10, 84)
        Me.JrBtnNet18.Name = "JrBtnNet18"
        Me.JrBtnNet18.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet18.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet18.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.ShapeLeft
        Me.JrBtnNet18.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.SHTop
        Me.JrBtnNet18.ShapeAlto = CType(60, Short)
        Me.JrBtnNet18.ShapeAncho = CType(180, Short)
        Me.JrBtnNet18.ShapeBorde = CType(1, Short)
        Me.JrBtnNet18.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet18.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.bxSolido
        Me.JrBtnNet18.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet18.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.bxDiagonalCross
        Me.JrBtnNet18.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Border
        Me.JrBtnNet18.Size = New System.Drawing.Size(261, 30)
        Me.JrBtnNet18.T3D = JRBtnNets.JRBtnNet.TextConstants.ExternoNegativo
        Me.JrBtnNet18.T3DBisel = CType(10, Short)
        Me.JrBtnNet18.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet18.T3DProfSombra = CType(6, Short)
        Me.JrBtnNet18.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet18.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet18.TabIndex = 256
        Me.JrBtnNet18.Text = "JrBtnNet18"
        Me.JrBtnNet18.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.ALaIzquierda
        Me.JrBtnNet18.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Textmiddle
        Me.JrBtnNet18.Texto = "Estado :"
        Me.JrBtnNet18.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet18.TextoFadeX = CType(0, Short)
        Me.JrBtnNet18.TextoFadeY = CType(0, Short)
        Me.JrBtnNet18.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet18.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.ALaIzquerda
        Me.JrBtnNet18.TextoOrwide = CType(0, Short)
        Me.JrBtnNet18.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Up
        Me.JrBtnNet18.Value = False
        '
        'Button5
        '
        Me.Button5.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Image = My.Resources.Resources.exit2
        Me.Button5.Location = New System.Drawing.Point(503, 523)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(167, 57)
        Me.Button5.TabIndex = 257
        Me.Button5.Text = "Salir"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.Location = New System.Drawing.Point(503, 460)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(167, 57)
        Me.Button6.TabIndex = 255
        Me.Button6.Text = "Listado de Movimientos y Bajas"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button6.UseVisualStyleBackColor = False
        '
        'cmdCancelar
        '
        Me.cmdCancelar.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancelar.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancelar.Enabled = False
        Me.cmdCancelar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancelar.Image = My.Resources.Resources.close2
        Me.cmdCancelar.Location = New System.Drawing.Point(740, 244)
        Me.cmdCancelar.Name = "cmdCancelar"
        Me.cmdCancelar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancelar.Size = New System.Drawing.Size(100, 44)
        Me.cmdCancelar.TabIndex = 229
        Me.cmdCancelar.Text = "&Cancelar"
        Me.cmdCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdCancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdCancelar.UseVisualStyleBackColor = False
        '
        'cmdUpdate
        '
        Me.cmdUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.cmdUpdate.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdUpdate.Enabled = False
        Me.cmdUpdate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdUpdate.Image = My.Resources.Resources.aceptar2
        Me.cmdUpdate.Location = New System.Drawing.Point(547, 244)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdUpdate.Size = New System.Drawing.Size(193, 44)
        Me.cmdUpdate.TabIndex = 228
        Me.cmdUpdate.Text = "&Retirar Monto y Cerrar Caja"
        Me.cmdUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdUpdate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdUpdate.UseVisualStyleBackColor = False
        '
        'JrBtnNet19
        '
        Me.JrBtnNet19.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.billboard
        Me.JrBtnNet19.BordeEsquinaMixto = True
        Me.JrBtnNet19.BotonBisel = CType(1, Short)
        Me.JrBtnNet19.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.OutsideThickSolid
        Me.JrBtnNet19.BotonBordeBisel = CType(2, Short)
        Me.JrBtnNet19.BotonBordeMeseta = CType(1, Short)
        Me.JrBtnNet19.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet19.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet19.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet19.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet19.BotonGradiente = JRBtnNets.JRBtnNet.Fade.BottomToUp
        Me.JrBtnNet19.BotRedondeo = CType(0, Short)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet51)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet52)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet53)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet60)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet59)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet58)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet57)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet56)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet55)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet22)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet23)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet24)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet25)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet26)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet27)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet28)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet29)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet35)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet5)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet6)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet7)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet20)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet30)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet31)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet32)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet33)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet34)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet39)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet40)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet41)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet42)
        Me.JrBtnNet19.Controls.Add(Me.JrBtnNet43)
        Me.JrBtnNet19.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.NODRAW
        Me.JrBtnNet19.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet19.Función = JRBtnNets.JRBtnNet.FuncConstants.clsClose
        Me.JrBtnNet19.Location = New System.Drawing.Point(10, 119)
        Me.JrBtnNet19.Name = "JrBtnNet19"
        Me.JrBtnNet19.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet19.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet19.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.ShapeLeft
        Me.JrBtnNet19.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.SHTop
        Me.JrBtnNet19.ShapeAlto = CType(60, Short)
        Me.JrBtnNet19.ShapeAncho = CType(180, Short)
        Me.JrBtnNet19.ShapeBorde = CType(1, Short)
        Me.JrBtnNet19.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet19.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.bxSolido
        Me.JrBtnNet19.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet19.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.bxDiagonalCross
        Me.JrBtnNet19.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Border
        Me.JrBtnNet19.Size = New System.Drawing.Size(510, 310)
        Me.JrBtnNet19.T3D = JRBtnNets.JRBtnNet.TextConstants.ExternoNegativo
        Me.JrBtnNet19.T3DBisel = CType(20, Short)
        Me.JrBtnNet19.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet19.T3DProfSombra = CType(10, Short)
        Me.JrBtnNet19.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.JrBtnNet19.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet19.TabIndex = 266
        Me.JrBtnNet19.Text = "JrBtnNet19"
        Me.JrBtnNet19.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.ALaIzquierda
        Me.JrBtnNet19.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.TextTop
        Me.JrBtnNet19.Texto = "Ventas"
        Me.JrBtnNet19.TextoColor = System.Drawing.Color.Black
        Me.JrBtnNet19.TextoFadeX = CType(0, Short)
        Me.JrBtnNet19.TextoFadeY = CType(0, Short)
        Me.JrBtnNet19.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet19.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.ALaIzquerda
        Me.JrBtnNet19.TextoOrwide = CType(0, Short)
        Me.JrBtnNet19.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.none
        Me.JrBtnNet19.Value = False
        '
        'JrBtnNet51
        '
        Me.JrBtnNet51.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.billboard
        Me.JrBtnNet51.BordeEsquinaMixto = True
        Me.JrBtnNet51.BotonBisel = CType(2, Short)
        Me.JrBtnNet51.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.InsideSolid
        Me.JrBtnNet51.BotonBordeBisel = CType(2, Short)
        Me.JrBtnNet51.BotonBordeMeseta = CType(1, Short)
        Me.JrBtnNet51.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet51.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet51.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet51.BotonColorFondo = System.Drawing.Color.DimGray
        Me.JrBtnNet51.BotonGradiente = JRBtnNets.JRBtnNet.Fade.BottomToUp
        Me.JrBtnNet51.BotRedondeo = CType(0, Short)
        Me.JrBtnNet51.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.NODRAW
        Me.JrBtnNet51.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet51.Función = JRBtnNets.JRBtnNet.FuncConstants.clsClose
        Me.JrBtnNet51.Location = New System.Drawing.Point(339, 269)
        Me.JrBtnNet51.Name = "JrBtnNet51"
        Me.JrBtnNet51.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet51.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet51.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.ShapeLeft
        Me.JrBtnNet51.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.SHTop
        Me.JrBtnNet51.ShapeAlto = CType(60, Short)
        Me.JrBtnNet51.ShapeAncho = CType(180, Short)
        Me.JrBtnNet51.ShapeBorde = CType(1, Short)
        Me.JrBtnNet51.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet51.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.bxSolido
        Me.JrBtnNet51.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet51.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.bxDiagonalCross
        Me.JrBtnNet51.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Border
        Me.JrBtnNet51.Size = New System.Drawing.Size(140, 28)
        Me.JrBtnNet51.T3D = JRBtnNets.JRBtnNet.TextConstants.Externo
        Me.JrBtnNet51.T3DBisel = CType(10, Short)
        Me.JrBtnNet51.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet51.T3DProfSombra = CType(10, Short)
        Me.JrBtnNet51.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.JrBtnNet51.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet51.TabIndex = 291
        Me.JrBtnNet51.Text = "JrBtnNet51"
        Me.JrBtnNet51.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.TextCenter
        Me.JrBtnNet51.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Textmiddle
        Me.JrBtnNet51.Texto = "0"
        Me.JrBtnNet51.TextoColor = System.Drawing.Color.Yellow
        Me.JrBtnNet51.TextoFadeX = CType(0, Short)
        Me.JrBtnNet51.TextoFadeY = CType(0, Short)
        Me.JrBtnNet51.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet51.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.ALaIzquerda
        Me.JrBtnNet51.TextoOrwide = CType(0, Short)
        Me.JrBtnNet51.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.none
        Me.JrBtnNet51.Value = False
        '
        'JrBtnNet52
        '
        Me.JrBtnNet52.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.billboard
        Me.JrBtnNet52.BordeEsquinaMixto = True
        Me.JrBtnNet52.BotonBisel = CType(2, Short)
        Me.JrBtnNet52.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.InsideSolid
        Me.JrBtnNet52.BotonBordeBisel = CType(2, Short)
        Me.JrBtnNet52.BotonBordeMeseta = CType(1, Short)
        Me.JrBtnNet52.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet52.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet52.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet52.BotonColorFondo = System.Drawing.Color.DimGray
        Me.JrBtnNet52.BotonGradiente = JRBtnNets.JRBtnNet.Fade.BottomToUp
        Me.JrBtnNet52.BotRedondeo = CType(0, Short)
        Me.JrBtnNet52.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.NODRAW
        Me.JrBtnNet52.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet52.Función = JRBtnNets.JRBtnNet.FuncConstants.clsClose
        Me.JrBtnNet52.Location = New System.Drawing.Point(210, 269)
        Me.JrBtnNet52.Name = "JrBtnNet52"
        Me.JrBtnNet52.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet52.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet52.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.ShapeLeft
        Me.JrBtnNet52.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.SHTop
        Me.JrBtnNet52.ShapeAlto = CType(60, Short)
        Me.JrBtnNet52.ShapeAncho = CType(180, Short)
        Me.JrBtnNet52.ShapeBorde = CType(1, Short)
        Me.JrBtnNet52.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet52.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.bxSolido
        Me.JrBtnNet52.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet52.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.bxDiagonalCross
        Me.JrBtnNet52.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Border
        Me.JrBtnNet52.Size = New System.Drawing.Size(115, 28)
        Me.JrBtnNet52.T3D = JRBtnNets.JRBtnNet.TextConstants.Externo
        Me.JrBtnNet52.T3DBisel = CType(10, Short)
        Me.JrBtnNet52.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet52.T3DProfSombra = CType(10, Short)
        Me.JrBtnNet52.T3DSombraColor1 = System.Drawing.Color.Gray
        Me.JrBtnNet52.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet52.TabIndex = 290
        Me.JrBtnNet52.Text = "JrBtnNet52"
        Me.JrBtnNet52.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.TextCenter
        Me.JrBtnNet52.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Textmiddle
        Me.JrBtnNet52.Texto = "0"
        Me.JrBtnNet52.TextoColor = System.Drawing.Color.Yellow
        Me.JrBtnNet52.TextoFadeX = CType(0, Short)
        Me.JrBtnNet52.TextoFadeY = CType(0, Short)
        Me.JrBtnNet52.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet52.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.ALaIzquerda
        Me.JrBtnNet52.TextoOrwide = CType(0, Short)
        Me.JrBtnNet52.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.none
        Me.JrBtnNet52.Value = False
        '
        'JrBtnNet53
        '
        Me.JrBtnNet53.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.iceCube
        Me.JrBtnNet53.BordeEsquinaMixto = True
        Me.JrBtnNet53.BotonBisel = CType(1, Short)
        Me.JrBtnNet53.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.noBorde
        Me.JrBtnNet53.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet53.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet53.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet53.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet53.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet53.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet53.BotonGradiente = JRBtnNets.JRBtnNet.Fade.BottomToUp
        Me.JrBtnNet53.BotRedondeo = CType(3, Short)
        Me.JrBtnNet53.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.NODRAW
        Me.JrBtnNet53.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet53.Función = JRBtnNets.JRBtnNet.FuncConstants.clsClose
        Me.JrBtnNet53.Location = New System.Drawing.Point(36, 266)
        Me.JrBtnNet53.Name = "JrBtnNet53"
        Me.JrBtnNet53.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet53.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet53.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.ShapeLeft
        Me.JrBtnNet53.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.SHTop
        Me.JrBtnNet53.ShapeAlto = CType(60, Short)
        Me.JrBtnNet53.ShapeAncho = CType(180, Short)
        Me.JrBtnNet53.ShapeBorde = CType(1, Short)
        Me.JrBtnNet53.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet53.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.bxSolido
        Me.JrBtnNet53.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet53.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.bxDiagonalCross
        Me.JrBtnNet53.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Border
        Me.JrBtnNet53.Size = New System.Drawing.Size(170, 30)
        Me.JrBtnNet53.T3D = JRBtnNets.JRBtnNet.TextConstants.ExternoNegativo
        Me.JrBtnNet53.T3DBisel = CType(10, Short)
        Me.JrBtnNet53.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet53.T3DProfSombra = CType(6, Short)
        Me.JrBtnNet53.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet53.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet53.TabIndex = 289
        Me.JrBtnNet53.Text = "JrBtnNet53"
        Me.JrBtnNet53.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.Derecha
        Me.JrBtnNet53.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.Textmiddle
        Me.JrBtnNet53.Texto = "Pagos de C.C. :"
        Me.JrBtnNet53.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet53.TextoFadeX = CType(0, Short)
        Me.JrBtnNet53.TextoFadeY = CType(0, Short)
        Me.JrBtnNet53.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet53.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.ALaIzquerda
        Me.JrBtnNet53.TextoOrwide = CType(0, Short)
        Me.JrBtnNet53.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Up
        Me.JrBtnNet53.Value = False
        '
        'JrBtnNet60
        '
        Me.JrBtnNet60.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.iceCube
        Me.JrBtnNet60.BordeEsquinaMixto = True
        Me.JrBtnNet60.BotonBisel = CType(1, Short)
        Me.JrBtnNet60.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.noBorde
        Me.JrBtnNet60.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet60.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet60.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet60.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet60.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet60.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet60.BotonGradiente = JRBtnNets.JRBtnNet.Fade.BottomToUp
        Me.JrBtnNet60.BotRedondeo = CType(3, Short)
        Me.JrBtnNet60.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.NODRAW
        Me.JrBtnNet60.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet60.Función = JRBtnNets.JRBtnNet.FuncConstants.clsClose
        Me.JrBtnNet60.Location = New System.Drawing.Point(476, 271)
        Me.JrBtnNet60.Name = "JrBtnNet60"
        Me.JrBtnNet60.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet60.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet60.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.ShapeLeft
        Me.JrBtnNet60.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.SHTop
        Me.JrBtnNet60.ShapeAlto = CType(60, Short)
        Me.JrBtnNet60.ShapeAncho = CType(180, Short)
        Me.JrBtnNet60.ShapeBorde = CType(1, Short)
        Me.JrBtnNet60.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet60.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.bxSolido
        Me.JrBtnNet60.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet60.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.bxDiagonalCross
        Me.JrBtnNet60.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Border
        Me.JrBtnNet60.Size = New System.Drawing.Size(26, 21)
        Me.JrBtnNet60.T3D = JRBtnNets.JRBtnNet.TextConstants.ExternoNegativo
        Me.JrBtnNet60.T3DBisel = CType(10, Short)
        Me.JrBtnNet60.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet60.T3DProfSombra = CType(6, Short)
        Me.JrBtnNet60.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet60.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet60.TabIndex = 288
        Me.JrBtnNet60.Text = "JrBtnNet60"
        Me.JrBtnNet60.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.TextCenter
        Me.JrBtnNet60.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.TextTop
        Me.JrBtnNet60.Texto = "*"
        Me.JrBtnNet60.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet60.TextoFadeX = CType(0, Short)
        Me.JrBtnNet60.TextoFadeY = CType(0, Short)
        Me.JrBtnNet60.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet60.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.ALaIzquerda
        Me.JrBtnNet60.TextoOrwide = CType(0, Short)
        Me.JrBtnNet60.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Up
        Me.JrBtnNet60.Value = False
        '
        'JrBtnNet59
        '
        Me.JrBtnNet59.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.iceCube
        Me.JrBtnNet59.BordeEsquinaMixto = True
        Me.JrBtnNet59.BotonBisel = CType(1, Short)
        Me.JrBtnNet59.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.noBorde
        Me.JrBtnNet59.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet59.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet59.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet59.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet59.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet59.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet59.BotonGradiente = JRBtnNets.JRBtnNet.Fade.BottomToUp
        Me.JrBtnNet59.BotRedondeo = CType(3, Short)
        Me.JrBtnNet59.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.NODRAW
        Me.JrBtnNet59.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet59.Función = JRBtnNets.JRBtnNet.FuncConstants.clsClose
        Me.JrBtnNet59.Location = New System.Drawing.Point(476, 243)
        Me.JrBtnNet59.Name = "JrBtnNet59"
        Me.JrBtnNet59.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet59.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet59.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.ShapeLeft
        Me.JrBtnNet59.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.SHTop
        Me.JrBtnNet59.ShapeAlto = CType(60, Short)
        Me.JrBtnNet59.ShapeAncho = CType(180, Short)
        Me.JrBtnNet59.ShapeBorde = CType(1, Short)
        Me.JrBtnNet59.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet59.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.bxSolido
        Me.JrBtnNet59.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet59.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.bxDiagonalCross
        Me.JrBtnNet59.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Border
        Me.JrBtnNet59.Size = New System.Drawing.Size(26, 21)
        Me.JrBtnNet59.T3D = JRBtnNets.JRBtnNet.TextConstants.ExternoNegativo
        Me.JrBtnNet59.T3DBisel = CType(10, Short)
        Me.JrBtnNet59.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet59.T3DProfSombra = CType(6, Short)
        Me.JrBtnNet59.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet59.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet59.TabIndex = 287
        Me.JrBtnNet59.Text = "JrBtnNet59"
        Me.JrBtnNet59.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.TextCenter
        Me.JrBtnNet59.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.TextTop
        Me.JrBtnNet59.Texto = "*"
        Me.JrBtnNet59.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet59.TextoFadeX = CType(0, Short)
        Me.JrBtnNet59.TextoFadeY = CType(0, Short)
        Me.JrBtnNet59.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet59.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.ALaIzquerda
        Me.JrBtnNet59.TextoOrwide = CType(0, Short)
        Me.JrBtnNet59.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Up
        Me.JrBtnNet59.Value = False
        '
        'JrBtnNet58
        '
        Me.JrBtnNet58.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.iceCube
        Me.JrBtnNet58.BordeEsquinaMixto = True
        Me.JrBtnNet58.BotonBisel = CType(1, Short)
        Me.JrBtnNet58.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.noBorde
        Me.JrBtnNet58.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet58.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet58.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet58.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet58.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet58.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet58.BotonGradiente = JRBtnNets.JRBtnNet.Fade.BottomToUp
        Me.JrBtnNet58.BotRedondeo = CType(3, Short)
        Me.JrBtnNet58.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.NODRAW
        Me.JrBtnNet58.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet58.Función = JRBtnNets.JRBtnNet.FuncConstants.clsClose
        Me.JrBtnNet58.Location = New System.Drawing.Point(476, 185)
        Me.JrBtnNet58.Name = "JrBtnNet58"
        Me.JrBtnNet58.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet58.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet58.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.ShapeLeft
        Me.JrBtnNet58.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.SHTop
        Me.JrBtnNet58.ShapeAlto = CType(60, Short)
        Me.JrBtnNet58.ShapeAncho = CType(180, Short)
        Me.JrBtnNet58.ShapeBorde = CType(1, Short)
        Me.JrBtnNet58.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet58.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.bxSolido
        Me.JrBtnNet58.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet58.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.bxDiagonalCross
        Me.JrBtnNet58.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Border
        Me.JrBtnNet58.Size = New System.Drawing.Size(26, 21)
        Me.JrBtnNet58.T3D = JRBtnNets.JRBtnNet.TextConstants.ExternoNegativo
        Me.JrBtnNet58.T3DBisel = CType(10, Short)
        Me.JrBtnNet58.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet58.T3DProfSombra = CType(6, Short)
        Me.JrBtnNet58.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet58.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet58.TabIndex = 286
        Me.JrBtnNet58.Text = "JrBtnNet58"
        Me.JrBtnNet58.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.TextCenter
        Me.JrBtnNet58.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.TextTop
        Me.JrBtnNet58.Texto = "*"
        Me.JrBtnNet58.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet58.TextoFadeX = CType(0, Short)
        Me.JrBtnNet58.TextoFadeY = CType(0, Short)
        Me.JrBtnNet58.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet58.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.ALaIzquerda
        Me.JrBtnNet58.TextoOrwide = CType(0, Short)
        Me.JrBtnNet58.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Up
        Me.JrBtnNet58.Value = False
        '
        'JrBtnNet57
        '
        Me.JrBtnNet57.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.iceCube
        Me.JrBtnNet57.BordeEsquinaMixto = True
        Me.JrBtnNet57.BotonBisel = CType(1, Short)
        Me.JrBtnNet57.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.noBorde
        Me.JrBtnNet57.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet57.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet57.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet57.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet57.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet57.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet57.BotonGradiente = JRBtnNets.JRBtnNet.Fade.BottomToUp
        Me.JrBtnNet57.BotRedondeo = CType(3, Short)
        Me.JrBtnNet57.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.NODRAW
        Me.JrBtnNet57.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet57.Función = JRBtnNets.JRBtnNet.FuncConstants.clsClose
        Me.JrBtnNet57.Location = New System.Drawing.Point(476, 149)
        Me.JrBtnNet57.Name = "JrBtnNet57"
        Me.JrBtnNet57.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet57.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet57.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.ShapeLeft
        Me.JrBtnNet57.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.SHTop
        Me.JrBtnNet57.ShapeAlto = CType(60, Short)
        Me.JrBtnNet57.ShapeAncho = CType(180, Short)
        Me.JrBtnNet57.ShapeBorde = CType(1, Short)
        Me.JrBtnNet57.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet57.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.bxSolido
        Me.JrBtnNet57.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet57.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.bxDiagonalCross
        Me.JrBtnNet57.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Border
        Me.JrBtnNet57.Size = New System.Drawing.Size(26, 21)
        Me.JrBtnNet57.T3D = JRBtnNets.JRBtnNet.TextConstants.ExternoNegativo
        Me.JrBtnNet57.T3DBisel = CType(10, Short)
        Me.JrBtnNet57.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet57.T3DProfSombra = CType(6, Short)
        Me.JrBtnNet57.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet57.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet57.TabIndex = 285
        Me.JrBtnNet57.Text = "JrBtnNet57"
        Me.JrBtnNet57.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.TextCenter
        Me.JrBtnNet57.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.TextTop
        Me.JrBtnNet57.Texto = "*"
        Me.JrBtnNet57.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet57.TextoFadeX = CType(0, Short)
        Me.JrBtnNet57.TextoFadeY = CType(0, Short)
        Me.JrBtnNet57.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet57.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.ALaIzquerda
        Me.JrBtnNet57.TextoOrwide = CType(0, Short)
        Me.JrBtnNet57.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Up
        Me.JrBtnNet57.Value = False
        '
        'JrBtnNet56
        '
        Me.JrBtnNet56.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.iceCube
        Me.JrBtnNet56.BordeEsquinaMixto = True
        Me.JrBtnNet56.BotonBisel = CType(1, Short)
        Me.JrBtnNet56.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.noBorde
        Me.JrBtnNet56.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet56.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet56.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet56.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet56.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet56.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet56.BotonGradiente = JRBtnNets.JRBtnNet.Fade.BottomToUp
        Me.JrBtnNet56.BotRedondeo = CType(3, Short)
        Me.JrBtnNet56.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.NODRAW
        Me.JrBtnNet56.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet56.Función = JRBtnNets.JRBtnNet.FuncConstants.clsClose
        Me.JrBtnNet56.Location = New System.Drawing.Point(476, 120)
        Me.JrBtnNet56.Name = "JrBtnNet56"
        Me.JrBtnNet56.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet56.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet56.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.ShapeLeft
        Me.JrBtnNet56.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.SHTop
        Me.JrBtnNet56.ShapeAlto = CType(60, Short)
        Me.JrBtnNet56.ShapeAncho = CType(180, Short)
        Me.JrBtnNet56.ShapeBorde = CType(1, Short)
        Me.JrBtnNet56.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet56.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.bxSolido
        Me.JrBtnNet56.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet56.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.bxDiagonalCross
        Me.JrBtnNet56.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Border
        Me.JrBtnNet56.Size = New System.Drawing.Size(26, 21)
        Me.JrBtnNet56.T3D = JRBtnNets.JRBtnNet.TextConstants.ExternoNegativo
        Me.JrBtnNet56.T3DBisel = CType(10, Short)
        Me.JrBtnNet56.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet56.T3DProfSombra = CType(6, Short)
        Me.JrBtnNet56.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet56.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet56.TabIndex = 284
        Me.JrBtnNet56.Text = "JrBtnNet56"
        Me.JrBtnNet56.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.TextCenter
        Me.JrBtnNet56.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.TextTop
        Me.JrBtnNet56.Texto = "*"
        Me.JrBtnNet56.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet56.TextoFadeX = CType(0, Short)
        Me.JrBtnNet56.TextoFadeY = CType(0, Short)
        Me.JrBtnNet56.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet56.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.ALaIzquerda
        Me.JrBtnNet56.TextoOrwide = CType(0, Short)
        Me.JrBtnNet56.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Up
        Me.JrBtnNet56.Value = False
        '
        'JrBtnNet55
        '
        Me.JrBtnNet55.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.iceCube
        Me.JrBtnNet55.BordeEsquinaMixto = True
        Me.JrBtnNet55.BotonBisel = CType(1, Short)
        Me.JrBtnNet55.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.noBorde
        Me.JrBtnNet55.BotonBordeBisel = CType(0, Short)
        Me.JrBtnNet55.BotonBordeMeseta = CType(0, Short)
        Me.JrBtnNet55.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet55.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet55.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet55.BotonColorFondo = System.Drawing.SystemColors.Control
        Me.JrBtnNet55.BotonGradiente = JRBtnNets.JRBtnNet.Fade.BottomToUp
        Me.JrBtnNet55.BotRedondeo = CType(3, Short)
        Me.JrBtnNet55.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.NODRAW
        Me.JrBtnNet55.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet55.Función = JRBtnNets.JRBtnNet.FuncConstants.clsClose
        Me.JrBtnNet55.Location = New System.Drawing.Point(476, 91)
        Me.JrBtnNet55.Name = "JrBtnNet55"
        Me.JrBtnNet55.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet55.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet55.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.ShapeLeft
        Me.JrBtnNet55.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.SHTop
        Me.JrBtnNet55.ShapeAlto = CType(60, Short)
        Me.JrBtnNet55.ShapeAncho = CType(180, Short)
        Me.JrBtnNet55.ShapeBorde = CType(1, Short)
        Me.JrBtnNet55.ShapeBordeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet55.ShapeBordeTipo = JRBtnNets.JRBtnNet.BordeTipo.bxSolido
        Me.JrBtnNet55.ShapeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.JrBtnNet55.ShapeHatchTipo = JRBtnNets.JRBtnNet.HatchTipo.bxDiagonalCross
        Me.JrBtnNet55.ShapeTipo = JRBtnNets.JRBtnNet.ShapeTipoConstants.Border
        Me.JrBtnNet55.Size = New System.Drawing.Size(26, 21)
        Me.JrBtnNet55.T3D = JRBtnNets.JRBtnNet.TextConstants.ExternoNegativo
        Me.JrBtnNet55.T3DBisel = CType(10, Short)
        Me.JrBtnNet55.T3DColorBisel = System.Drawing.Color.White
        Me.JrBtnNet55.T3DProfSombra = CType(6, Short)
        Me.JrBtnNet55.T3DSombraColor1 = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.JrBtnNet55.T3DSombraColor2 = System.Drawing.SystemColors.Control
        Me.JrBtnNet55.TabIndex = 283
        Me.JrBtnNet55.Text = "JrBtnNet55"
        Me.JrBtnNet55.TextAlignX = JRBtnNets.JRBtnNet.TextXConstants.TextCenter
        Me.JrBtnNet55.TextAlignY = JRBtnNets.JRBtnNet.TextYConstants.TextTop
        Me.JrBtnNet55.Texto = "*"
        Me.JrBtnNet55.TextoColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.JrBtnNet55.TextoFadeX = CType(0, Short)
        Me.JrBtnNet55.TextoFadeY = CType(0, Short)
        Me.JrBtnNet55.TextoFont = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet55.TextoOrientado = JRBtnNets.JRBtnNet.TextoOrientacion.ALaIzquerda
        Me.JrBtnNet55.TextoOrwide = CType(0, Short)
        Me.JrBtnNet55.UpDownEfect = JRBtnNets.JRBtnNet.UpDownConstants.Up
        Me.JrBtnNet55.Value = False
        '
        'JrBtnNet22
        '
        Me.JrBtnNet22.Apariencia = JRBtnNets.JRBtnNet.AparienciaConstants.billboard
        Me.JrBtnNet22.BordeEsquinaMixto = True
        Me.JrBtnNet22.BotonBisel = CType(2, Short)
        Me.JrBtnNet22.BotonBorde = JRBtnNets.JRBtnNet.BorderConstants.InsideSolid
        Me.JrBtnNet22.BotonBordeBisel = CType(2, Short)
        Me.JrBtnNet22.BotonBordeMeseta = CType(1, Short)
        Me.JrBtnNet22.BotonColor1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet22.BotonColor2 = System.Drawing.Color.White
        Me.JrBtnNet22.BotonColor3 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JrBtnNet22.BotonColorFondo = System.Drawing.Color.DimGray
        Me.JrBtnNet22.BotonGradiente = JRBtnNets.JRBtnNet.Fade.BottomToUp
        Me.JrBtnNet22.BotRedondeo = CType(0, Short)
        Me.JrBtnNet22.DrawFocus = JRBtnNets.JRBtnNet.DrawFocusConst.NODRAW
        Me.JrBtnNet22.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JrBtnNet22.Función = JRBtnNets.JRBtnNet.FuncConstants.clsClose
        Me.JrBtnNet22.Location = New System.Drawing.Point(339, 145)
        Me.JrBtnNet22.Name = "JrBtnNet22"
        Me.JrBtnNet22.SelectColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JrBtnNet22.SelectGrupo = CType(0, Byte)
        Me.JrBtnNet22.ShapeAlignX = JRBtnNets.JRBtnNet.ShapeXConstants.ShapeLeft
        Me.JrBtnNet22.ShapeAlignY = JRBtnNets.JRBtnNet.ShapeYConstants.SHTop
        Me.JrBtnNet22.ShapeAlto = CType(60, Short)
        Me.JrBtnNet22.ShapeAncho = CType(180, Short)
        Me.JrBtnNet22.ShapeBorde = CType(1, Short)
    End Sub
End Class
