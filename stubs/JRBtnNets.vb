' Stand-in for the outside button control JRBtnNets.JRBtnNet (JRBtnNets.dll), which cannot be had here.
' Only what the program's designers and code use: the properties they set, the nested enums with every
' member name they name (names that differ only in case are one VB name) and Value, which a click toggles.
' It paints Texto.
Imports System.Drawing.Drawing2D

Namespace JRBtnNets

    ''' <summary>
    ''' Derives from the Windows Forms Button, so focus, keyboard activation and the Click event
    ''' come from Button. Everything it draws comes from the OnPaint below.
    ''' </summary>
    Public Class JRBtnNet
        Inherits System.Windows.Forms.Button

        Private _Texto As String = ""

        Public Property Texto As String
            Get
                Return _Texto
            End Get
            Set(value As String)
                _Texto = value
                ' Only Texto asks for a repaint. Setting the colours, the font or the alignments
                ' changes nothing on screen until something else invalidates the control.
                Invalidate()
            End Set
        End Property

        Public Property Value As Boolean
        Public Property TextoFont As Font
        Public Property TextoColor As Color = Color.Black
        Public Property BotonColor1 As Color = SystemColors.Control
        Public Property BotonColor2 As Color = SystemColors.Control
        ''' <summary>
        ''' Of the properties from here down, OnPaint reads only TextAlignX and TextAlignY. The rest
        ''' are stored for the designers and callers and affect neither drawing nor behaviour.
        ''' </summary>
        Public Property BotonColor3 As Color
        Public Property BotonColorFondo As Color
        Public Property TextAlignX As TextXConstants
        Public Property TextAlignY As TextYConstants
        Public Property Apariencia As AparienciaConstants
        Public Property BordeEsquinaMixto As Boolean
        Public Property BotRedondeo As Short
        Public Property BotonBisel As Short
        Public Property BotonBorde As BorderConstants
        Public Property BotonBordeBisel As Short
        Public Property BotonBordeMeseta As Short
        Public Property BotonGradiente As Fade
        Public Property DrawFocus As DrawFocusConst
        Public Property Función As FuncConstants
        Public Property SelectColor As Color
        Public Property SelectGrupo As Byte
        Public Property ShapeAlignX As ShapeXConstants
        Public Property ShapeAlignY As ShapeYConstants
        Public Property ShapeAlto As Short
        Public Property ShapeAncho As Short
        Public Property ShapeBorde As Short
        Public Property ShapeBordeColor As Color
        Public Property ShapeBordeTipo As BordeTipo
        Public Property ShapeColor As Color
        Public Property ShapeHatchTipo As HatchTipo
        Public Property ShapeTipo As ShapeTipoConstants
        Public Property T3D As TextConstants
        Public Property T3DBisel As Short
        Public Property T3DColorBisel As Color
        Public Property T3DProfSombra As Short
        Public Property T3DSombraColor1 As Color
        Public Property T3DSombraColor2 As Color
        Public Property TextoFadeX As Short
        Public Property TextoFadeY As Short
        Public Property TextoOrientado As TextoOrientacion
        Public Property TextoOrwide As Short
        Public Property UpDownEfect As UpDownConstants

        ''' <summary>
        ''' Value flips before MyBase.OnClick raises Click, so Click handlers already read the new
        ''' state. A PerformClick on an enabled, visible button goes through here and flips it as
        ''' well.
        ''' </summary>
        Protected Overrides Sub OnClick(e As EventArgs)
            Value = Not Value
            MyBase.OnClick(e)
        End Sub

        ''' <summary>
        ''' MyBase.OnPaint is never called, so Button's own Text, Image and focus rectangle are not
        ''' drawn and handlers of the Paint event are not raised. Only the gradient, the border and
        ''' Texto appear.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            ' LinearGradientBrush throws for a rectangle of zero width or height, which a control
            ' shrunk to nothing would give.
            If Width <= 0 OrElse Height <= 0 Then Return
            Dim r As New Rectangle(0, 0, Width, Height)
            ' The vertical gradient runs from BotonColor1 at the top to BotonColor2 at the bottom.
            ' Both default to SystemColors.Control, which gives a flat fill.
            Using fondo As New LinearGradientBrush(r, BotonColor1, BotonColor2, LinearGradientMode.Vertical)
                e.Graphics.FillRectangle(fondo, r)
            End Using
            ' Width - 1 and Height - 1 keep the one-pixel pen's right and bottom edges inside the
            ' client area, whose last pixel is at Width - 1.
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
            ' Alignment is read from the lower-cased name of the enum member, not from its numeric
            ' value. For example, TextAlignX = Texto_Izquierda gives "texto_izquierda", which
            ' holds "izq", so the text goes left. TextAlignY = JRBTYAbajo gives a name holding
            ' "bajo", so the text goes to the bottom.
            Dim x As String = TextAlignX.ToString().ToLower()
            Dim y As String = TextAlignY.ToString().ToLower()
            ' A name that matches none of the words stays centred on both axes. This is what the
            ' defaults aCentro_X and aCentro_Y, the members numbered 0, do.
            Dim formato As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
            If x.Contains("left") OrElse x.Contains("izq") Then formato.Alignment = StringAlignment.Near
            ' The right test runs after the left one, so a name holding words of both ends up
            ' right-aligned.
            If x.Contains("right") OrElse x.Contains("der") Then formato.Alignment = StringAlignment.Far
            If y.Contains("top") OrElse y.Contains("arriba") Then formato.LineAlignment = StringAlignment.Near
            If y.Contains("bottom") OrElse y.Contains("bajo") Then formato.LineAlignment = StringAlignment.Far
            Using pincel As New SolidBrush(TextoColor)
                ' TextoFont is Nothing unless it is set, and the text then uses the control's
                ' Font. Drawing into the full rectangle wraps a Texto that is too long onto
                ' further lines.
                e.Graphics.DrawString(Texto, If(TextoFont, Font), pincel, r, formato)
            End Using
        End Sub

        ''' <summary>
        ''' Members here carry no explicit values, so each is numbered by its position from 0, and
        ''' the first member is a property's default. The same holds for every enum below.
        ''' </summary>
        Public Enum AparienciaConstants
            _3D
            a03D
            a3D
            Apariencia_ToolBar
            Automätikk
            axMERIDIAN
            BarraMicrosoft
            Beveled
            Bidimensional
            billboard
            BN_WINDOWS
            Boton
            Boton3D
            Boton3DPlano
            Boton_Bisel
            Boton_Normal
            Botón
            btn3D
            BTNFuturistraLz
            BtnNormal
            btnWin
            btnXP
            btnXP3D
            Button
            Básico
            Chapa
            [Default]
            Degrade
            Desplazar
            eControl
            eStandar
            Estilo_XP1
            Estilo_XP3
            FLAT
            Flat2
            FlatGradiente
            FlatLook
            FlatSimple
            Flotante
            fntNormal
            gel
            Glass
            i_Normal
            iceCube
            Imagen
            IUWin
            jbnFlat3D
            jbnFlatDos
            jbnStandard
            Jr2003
            jraFlat
            jrbn_estereo
            jrbn_plana
            JRBOCaja
            JRBOPaint
            JRBtnNet
            jrFlatM
            jrOffice2007_deactivated
            jrRT_3D
            Meseta
            Metal
            Metalic
            Metalizado
            Moderno
            Nativa
            nbApp
            nbWin9x
            NETGradient
            Ninguno
            Normal
            [Nothing]
            OfficeXP
            Oval
            pBasico
            Plano
            POPUP3D
            pTresD
            Rectangular
            Shape
            simple_boton
            Solido
            Sombra_3D
            Standard
            Stándar
            Tradicional
            Tridimencional
            Tridimensional
            UpDown
            VB40_Normal
            vbEBFlat
            Vista3D
            WebStyle
            Windows
            WindowsDefault
            XP
        End Enum

        Public Enum BordeTipo
            aNo_Escala
            axBsólido
            bdGirar
            BN_SIMPLE
            Borde_Solid
            bordeFull_Adentro
            BordeNormal
            BordeSimple
            BordeSolido
            BordesRedondeados
            botBordeNormal
            bsoTransparent
            BT_Solido
            btnVSquare
            bxSolido
            Circulo
            Con_Sombra
            Cont
            Continuo
            Disco
            ecLineaSolida
            eOpaco
            fntBordeSolido
            Formato
            goSolid
            Indefinido
            Interior
            jbnSinBordeLinea
            JRBBSólido
            jrBTlSolid
            jrrEntorno
            jrStandard
            jrSólido
            Lados_Completo
            Linea
            nbPlano
            Ninguno
            NoShape
            ramBordeCurvoEst3
            Rectángulo
            Redondo
            SIMPLE
            sNinguno
            Solid
            Solida
            SolidLine
            Solido
            Stroke
            sólido
            T_solido
            Transparente
            Trozos
            tsSolido
        End Enum

        Public Enum BorderConstants
            aBorde_Claro
            aSinBorde
            axNone
            bdbvIn
            bdCircunferencia
            bdSinBorde
            bdSinBordeExterno
            BevelBorder
            Beveled
            Bisel
            Blanco
            BN_NO_BORDE
            Borde_negro
            Borde_None
            BordeDoble
            BordeExterior
            Border_Simple
            BorderConstant1
            BorderDos
            BorderLinea
            BorderNinguno
            BorderPuntos
            botBordeNormal
            Continuo
            Círculo
            [Default]
            Destacado
            DobleBorde
            eBorderBisel
            elemento_3d_saliente
            eNormal
            ES_BordeBisel
            Externo
            Flat
            FlatStyle
            fntNormal
            Horizontal_Arriba
            Horizontal_Bend
            Hundido
            i_Ninguno
            InsideFix
            InsideSolid
            jbnSinBorde
            JRBBTNNone
            JRBNinguno
            jrBorderNormal
            jrClásico
            JRFlat
            jrnNormal
            jrNone
            MarcoNulo
            Media_Elipsoidal
            Meseta
            Moderno
            nbMultiColor
            nbNull
            nbPlano
            Ninguno
            No_Border
            noBorde
            NoBorder
            None
            NORMAL
            [Nothing]
            OutsideThickSolid
            pBorderCuadradoInferior
            pBorderGraduadoInferior
            PlanoMat
            pSinBorde
            Recto
            Redondo
            Simple
            Sin_Borde
            SinBorde
            Solido
            Sombra_Boton
            Sunken
            Sólido
            T_ninguno
            Underline
            vbEBFlat
            Vertical_Bend
            WindowsDefault
        End Enum

        Public Enum DrawFocusConst
            axWithFocus
            BN_REDON
            botFocusPuntos
            Both
            btnDotHorizDown
            btnDotVertDown
            btnNone
            Completo
            ConBordeXp
            DF_Punteado
            dfDraw
            Dotted
            DrawEnable
            DrawFocusNormal
            DrawNone
            DrawXP
            drfInvertido
            drfNone
            drfPunteado
            ecDigital
            eDrawFocusOff
            Ellipse
            Enfoque
            ES_NoFocus
            [False]
            fntInside
            Foco_Dibujo
            Focus
            FocusAll_3DEscondido
            Focused
            FocusExterno_Line
            FocusNo
            FocusNone
            FocusRect
            FocusRectEsquina
            frcDefault
            i_NoDibuja
            IF_NONE
            Inside
            jbnSHOWFOCUS
            jraDashes
            jrbn_sin_foco
            JRBODotted
            jrDefault
            jrFocusNo
            JrNo
            jrNOdrawFocus
            nbAll
            nbDot
            nbNone
            Ninguna
            Ninguno
            No
            NoDibujarFoco
            NODRAW
            NoDrawFocus
            NoFocus
            None
            NoShow
            NUNCA
            Off
            OSFocus
            OSFocus3d1
            Outside
            Pivo
            Preferences
            Punteada
            QuitarFoco
            Rect
            Rectangulo
            Recuadro_y_texto
            Si
            Sin_Borde
            Sin_Focus
            Sin_punteado
            Standar
            Standard
            Text
            Texto
            VB6_Ninguno
            VB6_SoloTexto
            WhenFocus
            WindowsDefault
            XPFocus
        End Enum

        Public Enum Fade
            A4_Horizontal
            A5_Diagonal_inv
            agDiagonal3
            agDiagonal4
            agVertical
            BL_DR
            BN_DIVISION_UP
            botSinFade
            BottomToUp
            btnFadeForward
            btnFadeRevers
            btnVertical2
            Central
            Centro_Lateral
            CentroCorner
            CloseGradient
            Darkenloc3
            Darkenloc4
            Derecha_Izquierda
            DiagDown
            Diagonal
            Diagonal_1
            Diagonal_arriba
            Diagonal_hacia_arriba
            DiagonalDer
            DiagonalLineal
            E3D
            ES_FASCENDENTE
            ES_FDERECHO
            eSinc
            Este
            F1
            F_Vertical
            Fade3
            Fade3d2
            Fade4
            Fade5
            Fade7
            Fade_D
            FadeAlternado
            FadeDiagonal
            FadeHorizontal
            FadeSimple
            FadeSimpleInv
            FadeSimpleSegunTexto
            FadeUpDownCubic
            FadeVertical
            FadeVertical1
            FadeVM
            Forward_Diagonal
            From_Center_Hget
            From_Center_Vget
            FromCenter
            FromCorners
            G3
            gdNS
            gdWE
            GradHorizontal
            Gradiente
            Gradiente_1
            Gradiente_2
            GradientRadial
            GradientVertical
            GradVertical
            GradVertSimétrico
            HaciaArriba
            HorizFade
            Horizontal
            Horizontal_Flotante
            Horizontalgradient
            HorizontalInvertido
            HorizontalInvertido_4Colores
            i_FDRadialConFoco
            Initial_Final
            jbnSinGradiente
            JRBFHorizontal
            JRBGRadialBack
            JRBGRadialSL
            jrHatch
            jrVertical
            Left
            LeftToRight
            LineaConDiagonal
            Loop_Simetrico
            MitadFade
            MitadFadeVert
            nbUpLeft
            nbVerticaAndCenter
            nbVertical
            NETgrad
            Ninguno
            None
            Oeste
            Radial
            Relieve
            sinColor
            Spiral
            T_ninguno
            ToHeigth
            toTopBottomBlueReturnInverted
            ToWidth
            Uniforme
            UpSombra
            Using_One_Corner
            V_Horizontal
            vbFadeRigth
            Ver1
            Vertdos
            Vertical
            Vertical_H
            VerticalCenter
            VerticalLuz
            VerticalRota2
            VerticalTriColor
        End Enum

        Public Enum FuncConstants
            aAyuda
            ActionButton
            aNothing
            axShap_Bot
            BN_FUNC_NORMAL
            bnBoton
            bnEtiqueta
            botFunVálido
            BOTNORMAL
            Boton
            Boton_Normal
            boton_pulsador
            Botón
            Botón_encogido
            btnCmd
            btnDown
            btnNormal
            Button
            CD_CANCEL
            Check
            Close
            clsClose
            [Default]
            Desactivado
            Desplazable4d
            ecNone
            eNormal
            ES_Disparador
            F_Push
            Fijo
            fntNormal
            FUNC_BOTON
            Función_Normal
            FuncNormal
            i_Click
            jbnToogle
            JRBBoton
            JRBFNinguna
            jrbNone
            JRBNTítulo
            jrBoton
            jrCOMMAND
            jrNada
            jrSimple
            LevantaVentana
            Momentaneo
            Nada
            nbDefault
            nbNavegár
            nbTask
            Neutral
            Ninguna
            Ninguno
            NoFun
            NoHaceNada
            None
            Normal
            pBoton
            Programa
            PushingButton
            Salir
            Sin_Funcion
            Sin_Función
            SoloBoton
            Standard
            tTexto
            Valor
            VK_Shift
            WindowsDefault
        End Enum

        Public Enum HatchTipo
            aVertical_y_Horizontal
            axDiagonal_cruzado
            BackwardDiagonal
            BDPunteados
            Bloques_de_color
            BN_GRADIENT
            BolillasGrandesHueca
            botDiagPunto
            btnSolid
            bxDiagonalCross
            Cross
            Cruz
            Cruzado_Oblicuo
            Cuadrado_Sólido
            CuadricBaja
            DarkDownwardDiagonal
            DiagCruzado_3
            Diagonal
            diagonal_derechaSolido
            DiagonalBack
            DiagonalBackward
            DiagonalCross
            DiagonalCrossO
            DiagonalCruz
            DiagonalCruzada
            DiagonalLargaVB
            DiagonalScale
            Diamante
            DottedDiamond
            ecCheckerboard
            eDiagCruz
            ES_Vertical
            Eslava
            fntHatchDiagCruz
            Forma2
            Grid
            Hached07
            HatchCuadrulado
            HatchDiagCross
            HatchNormal
            HBDiagonal
            Hor
            horizontal_Alt1
            HorizontalVertical
            hsoWave
            idxHatch_Checkerboard
            jbnr15_blocks
            JRBHSólido
            jrHorizontal
            jrHShatching
            jrHTlHorizontal_and_vertical
            LargeConfetti
            LightUpwardDiagonal
            Linea_clara_Ver
            LtDnDiag
            nbRoundBoxSolid
            PerfectMaizeHorizontal
            Punteado
            ramFondTriangle
            Relleno
            Se
            SolidDiamond
            Solido
            Trellis
            Vertical
            Vertical_horizontal
            Weave
            ZigZag
        End Enum

        Public Enum ShapeTipoConstants
            aRectangulo
            axRectangle1
            Blanco
            BN_NO_SHAPE
            Border
            Boton
            botShapeRectangle
            bsoSquare
            btnRectangulo
            btnShape3D
            Cuadrado
            Desactivado
            ecRectangle
            elipse
            eRectangulo
            ES_Transparente
            fntNotShape
            goRectangle
            i_NoActive
            jbnSHAPERectangle
            JR_Ninguna_Sombra
            JRBRectange
            JRBSRectángulo
            JRFlatRoundedRectangule
            jrNingun
            jrRectanguloPlano
            jrsShape
            jrTexto
            Nada
            nbCuadroRedondeado
            Ninguna
            Ninguno
            None
            Oval
            pRectangulo
            Reccuadrada
            Rectan
            RECTANGLE
            Rectangular
            Rectangulo
            Recto
            Rectángulo
            Redondeado
            Shape_Normal
            ShapeSimple
            Sin_Forma
            SinForma
            sinShape
            TotShape
            Transparente
            tRectangulo
        End Enum

        Public Enum ShapeXConstants
            aCentro_X
            alignShapeX_Right
            axCentered
            AXCentroCentro
            BN_CENTER
            botShapeDerecha
            bsoCenterX
            btnCenter
            CCENTER
            Cent
            Center
            Center_Ctl
            CenterShapeX
            Centrada_en_X
            Centrado
            Central
            Centrar
            Centro
            ColocadoEnCentro
            Derecha
            ecCenter
            eJWide
            ES_ShDerecha
            fntZonaCentro
            i_Central
            Izquierda
            jbnxCenter
            jrALcenter
            JRBXDerecha
            JRCenter
            jrCentered
            jrCentro
            jrShapeCenter
            jrsHorCenter
            Medio
            nbCenter
            Right
            Rigth
            Shape_centrado
            ShapeCenterX
            ShapeCentrado
            ShapeLeft
            ShapeX1
            ShapeXCenter
            ShMediumCenterH
            shpAliCenter
            Sin_Alineación_Horizontal
            Stretch
            sxCentrado
            vbCenter
            xCenter
        End Enum

        Public Enum ShapeYConstants
            Abajo
            aCentro_Y
            alignShapeY_Bottom
            axMiddlevt
            AYMedio
            BN_MIDDLE
            botShapeAbajo
            Bottom
            bsoCenterY
            btnCenter
            CCENTER
            Cent
            Center
            Center_Ctl
            CenterShapeY
            Centrada_en_y
            Centrado
            Central
            Centrar
            Centro
            ColocadoEnMedio
            ecMiddle
            eJAlto
            ES_ShBajo
            fntZonaCentro
            i_Central
            jbnyCenter
            jrACcenter
            JRBYAbajo
            jrCentered
            jrMedio
            JRMiddle
            jrShapeMiddle
            jrsVerCenter
            Meddle
            Medio
            Middle
            nbMiddle
            Shape_centrado
            ShapeCenterY
            ShapeCentrado
            ShapeY1
            ShapeYCenter
            ShMediumCenterV
            shpAliCenter
            SHTop
            Sin_Alineación_Vertical
            Stretch
            syCentrado
            vbMiddle
            YCentro
            yMid
        End Enum

        Public Enum TextConstants
            a3D_Bisel_Marcado
            Ambos3D
            Arriba3D
            Arriba_Izquierda
            axNone
            Bajo
            bi_Bisel
            bi_Outline
            bise
            BiseladoEntrada
            BiselHundido
            BN_3D_CHISELED
            btnTxt3Dnone
            btnTxt3Dpr1
            ColoresSombra
            Con_borde
            ConRebote
            D_3D_Derecha
            Doble
            Drop_out
            E3D
            E3DMiniClaro
            ecOculto
            Emboss_Marca_de_Moneda
            EmbosseMix
            Encima
            Engravado
            eProfundidad
            ES_ChorroBisel
            Externo
            Externo_Sombra
            ExternoNegativo
            FADE
            Final_Sombrea_Izquierda
            fnt3DFadeC3DS
            Fuego
            Grabado
            Gradiente_Outline
            Gradiente_VFade
            i_Bisel_Mixto
            jbnTMSBSombraBisel
            JR3DLeft
            jrBiselado
            jrbn_HundidoMedio
            JRBTRelieve
            jrDelieve_In
            jrnBisel
            jrRaisedEmboss
            jrTCterminal
            LabubuMesetaHori
            Levantado3D
            Metal
            nbHundido
            nbResaltadoInterno
            Ninguno
            No_A_Text
            NONE
            Off
            Profundidad
            Profundidad_Mitad_Borde
            Raised
            Relieve_Difuso
            RelieveHC
            Resaltado3D
            Resize
            Salida
            ScpSimple
            Si
            Sin3D
            SinEfect_3D
            SinSombra
            Some_3D
            Súper_Resalte_abajo
            Súper_Resalte_bajo_derecha
            T3D_Bisel
            T3DBajo
            T3DBold
            T3DElevado2
            T3DIncrustado
            T3DMeseta
            T3DResaltado
            t3dRRight
            T3DSimple
            T_hacia_abajo_sombra
            Text3D
            Text3DForward
            Text3DRevers
            Text_Raised
            Texto2
            Texto_3D_Hundido_Engravado
            Texto_Let_Re_EPER
            Texto_Sombra
            TextoBordeSuave
            TextoEspejo
            TextRelieveSombraRight
            TextSombra3D
            TextWave
            Todos
        End Enum

        Public Enum TextXConstants
            aCentro_X
            ALaIzquierda
            AligCenter
            AXCentroCentro
            AXDerecha
            axTextCenter
            BN_XCENTER
            botTextCenter
            btnAlignCenterX
            btnAlignLeftX
            btnText_Center
            btnText_Left
            btnText_Right
            CENTER
            Center_Ctl
            CenterCenter
            CenterTextX
            Centrado
            Centrado_en_X
            Central
            Centro
            CentroTexto
            Derecha
            ecCenter
            eJAncho
            ES_TxDerecha
            fntZonaCentro
            i_Central
            Izquierda
            jbnxCenter
            jrbn_CENTER_Text
            JRBTXAbajo
            JRCenter
            jrCentered
            jrCentro
            jrLeft
            jrnCenter
            jrRight
            jrTextCenter
            jrTXcenter
            left
            Midle
            nbCenter
            TcMedioCentroH
            Text_Center
            TextCenter
            TextCenterX
            TextCentrado
            TextCentroAlineado
            Texto_Centrar
            Texto_Centro
            Texto_Izquierda
            TextXC
            TextXCenter
            TextXL
            txCentro
            txsCenter
            txsDer
            txwCentrado
            vbCenter
            vbLeft
            xCentrado
            xLeft
        End Enum

        Public Enum TextYConstants
            Abajo
            aCentro_Y
            ALigMiddle
            axTextMiddle
            AYMedio
            BN_YMIDDLE
            botTextCenter
            Bottom
            btnAlignCentery
            btnText_Bottom
            btnText_Top
            CENTER
            Center_Ctl
            CenterCenter
            CenterTextY
            Centrado
            Centrado_en_Y
            Central
            Centro
            Centrotexto
            ecMiddle
            eJAlto
            ES_TxBajo
            fntZonaCentro
            i_Central
            jbnyCenter
            jrbn_MIDDLE_Text
            JRBTYAbajo
            jrCentered
            JRMiddle
            jrnMiddle
            jrTextCenter
            jrTop
            jrTYcenter
            Medio
            Middle
            nbMiddle
            PorcentualCentro
            TcMedioCentroV
            Text_Middle
            TextCenterY
            TextCentrado
            TextCentroAlineado
            Textmiddle
            Texto_Centrado
            Texto_Medio
            TextTop
            TextYC
            TextYCenter
            txsCenterY
            txyCentrado
            vbMiddle
            vbTop
            yMid
        End Enum

        Public Enum TextoOrientacion
            ALaIzquerda
            alojado
            aNo_Orientado
            aSuperior_Inferior
            axNormal
            BN_NO_ORIENTAR
            botOrientadoH
            btnNormal
            btnTextArrPRC
            Centro
            ecNormal
            eHorizontal
            Encogido
            Final_Sombrea_Izquierda
            goHorizontal
            H_Izq
            HORIZONTAL
            i_NoOrientado
            jbnHorizontal
            JRBOHorizontal
            jrHori
            JrHorizontal
            jrnNormal
            jrNoVertical
            Lefttoright
            Nada
            nbNormal
            Ninguno
            No_Orientado
            None
            NoOrientado
            Norm
            NORMAL
            Normal_Derecha
            Off
            OR_Sin_Orientacion
            Orientado270
            Orientado_Normal
            Right
            ShpNormal
            Sin_Orientacion
            Sin_orientar
            sinOrientacion
            Texto_Horizontal
            TextoHorizontal
            tipoNormal
            TO_NoOrientado
            toHorizontal
            ToLeft
            ToRight
            toVertical
            txoHorizontal
            Vertical
            Ángulo0
        End Enum

        Public Enum UpDownConstants
            A_sombra
            AltoRelieve
            Ambos
            aNothing
            ARRIBA
            aUp_Down
            AxDownt
            Baja_Sube_Texto
            Bajo
            Bisel
            BiseladoClásico
            BN_NO_EFECT
            bnMini
            bnNoEfect
            BothEffect
            Boton_Pulsado
            botUpDownBasico
            btnDownUp
            btnNone
            ButtonDown
            ButtonUp
            CallUserOption
            Cliclable
            DesplazamientoCentral
            Desplazar
            Directo
            Dn_Up_C
            Down
            DownEffect
            ecAutoMaticamente
            Efecto3DDual
            Efecto_Para_Arriba
            ES_PresionadoMixto
            eUpDownOn
            fntRaiseUp
            full
            FullBorder
            goZoomOut
            Indirecto
            Init_center
            Invertido
            jbnLight
            jrbn_DIBUJADO_EN_AIRE
            jrbn_PULSADO
            JRBUEDownUp
            JRHalf3D
            jrLeft
            jrNada
            jrnoDown
            jrnoUp
            jrUpDown_Move_Text
            jrUpDown_Nothing
            jrUpDownFalse
            JRUPDownInvisible
            levantarse
            nbAllNet
            nbMeta3D
            NINGUNO
            NoMoverse
            None
            Noneffect
            Normal
            NoShow
            NoSunken
            Off
            pDn3D
            Play
            Presionado
            Puls
            Pulsación
            Pulsado
            pUp3D
            Rectangular
            Shape_Efect
            Sin_Efecto
            Sin_efecto_up_Down
            Sombre_de_Texto
            SONY
            T3DSubir
            TextoSombra
            Throb
            Up
            updnDNoDesplaza
            updnNormal
            UpDown
            UpDown_Both
            UpDown_Line
            UpDown_NO
            UpDown_None
            UpDown_off
            UpDown_Posible
            UpDown_Small
            upTransparent
            V_Marco
            WindowsDefault
            XP
        End Enum
    End Class

End Namespace
