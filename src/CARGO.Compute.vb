Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class CARGO
    Inherits System.Windows.Forms.Form

    Public Sub estilo_graficos(ByVal funcion, ByVal tcolor)

        ' Series names must be unique in Chart1, so adding a name that already exists throws.
        Chart1.Series.Add(funcion)               'crear serie
        Chart1.Series(funcion).ChartType = DataVisualization.Charting.SeriesChartType.Spline
        Chart1.Series(funcion).Color = tcolor    'color linea
        Chart1.Series(funcion).BorderWidth = 2   'grosor linea
    End Sub


    Private Sub DataGridView1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgv1.CellContentClick

    End Sub


    Private Sub Computebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Computebtn.Click

        If Calstxt.Text = "LOAD FILES" Then
            MsgBox("Load Data files")
            Exit Sub
        End If

        ' Stressbtn_Click refuses to run until this flag is set, so stress results always use
        ' the loads from a Compute.
        If cargado = 0 Then cargado = 1

        Chart1.Series("DN").Points.Clear()
        Chart1.Series("GZ").Points.Clear()


        Calstxt.Text = "STABILITY"

        ' This must run first: it sets desplaz, KG and PpG and writes disptxt, which
        ' find_hydrost and calados then read.
        calcula_grid()                                          'Calculates the CG, gets KG and displacement

        'displays the heel angle graphic
        Form1.find_hydrost(Val(disptxt.Text))
        Form1.stabilityKN(desplaz)                             'Calcula KN  
        Form1.draw_GZ()                                        'dibunja GZ


        KM = Val(dtgv2.Item(16, 0).Value)                      'La proporciona el programa libre
        GM = KM - KG
        KMtxt.Text = KM.ToString
        GMtxt.Text = GM.ToString

        calados()

        Form1.escora()                 'Heel angle
        Form1.presenta_desplazamientos()
        Lcgtxt.Text = LcG.ToString()   ' Longitudinal LCG in %

        Waves.Show()


    End Sub

    Private Sub Stressbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Stressbtn.Click
        Dim L, h As Double
        Dim c As Double

        Despw = 0
        LBW = 0
        Chart2.Series("BJ").Points.Clear()

        If cargado = 0 Then
            MsgBox("Load Ship first")
            Exit Sub
        End If

        Calstxt.Text = "STRESS"

        ' Save writes these up to UBound(BlockCG); without the twist pass they stay zero.
        ReDim tors(UBound(BlockCG)), torsT(UBound(BlockCG)), PressForce(UBound(BlockCG))

        Calculolbl.Text = "0"


        'Define wave parameters WL y Wheight

        alfa2 = 0
        incz = 0
        inch = 0
        az = 0
        K = 1
        flagbucle = 0
        c = 0
        torsioncont = 1


        WLlbl.Text = Format(dtgv2.Item(2, 0).Value, "##,##0.00")
        ' The wave height shown is one twentieth of the value shown in the length label.
        Whlbl.Text = Format(dtgv2.Item(2, 0).Value / 20, "##,##0.00")
        Wfaselbl.Text = Fasetxt.Text

        ''''''''''''''''''''''''''''''''''''''
        ' BUCLE PARA TRABAJAR CON WAVES
        ''''''''''''''''''''''''''''''''''''''

        L = Val(Wlengthtxt.Text)             ' length in meters
        h = Val(Wheighttxt.Text)             'medio calado  
        fase = Val(Fasetxt.Text) * Math.PI / 180


        ' The first pass is forced to still water, because ecuacion_Ola ignores L when flag0
        ' is 0. Volumen_Carena then sets the factor that makes buoyancy equal desplaz, and the
        ' wave pass below reuses it, so this order is required.
        flag0 = 0
        ecuacion_Ola(fase, L, h, 0, c, flag0)
        corte_casco()                     'area borda seccion
        Volumen_Carena(flag0)             'Calcula Desplaz y LB (LCB)

        L = Val(Wlengthtxt.Text)             ' length in meters
        h = Val(Wheighttxt.Text)             'medio calado  
        flag0 = 1
        ecuacion_Ola(fase, L, h, 0, c, flag0)
        corte_casco()                     'area borda seccion
        Volumen_Carena(flag0)             'Calcula Desplaz y LB (LCB)

        If Options.dynlbl.Text = "yes" Then wave_motion()

        If flag0 = 1 Then

            If Options.methodlbl.Text <> "iteration" Then
                torsioncont = 1
                ' PesoTOT must be filled before Fuerza_Neta compares it with buoyancy.
                PesosT()                          'suma pesos y cargas

                fase = Val(Fasetxt.Text) * Math.PI / 180
                iteracion_diferencial(fase, L, h, inch, c, flag0)
                Fuerza_Neta(1)                    'Fuerza neta a cada laalura de CG de bloque
                Plotea_Ola(fase, L, h, inch, c, flag0)
                If Options.bendlbl.Text = "yes" Then
                    inch = 0
                    c = 0
                    ' With a numeric operand VB's + adds rather than concatenates, so this is
                    ' the phase shifted by 180 degrees for the other side of the hull.
                    fase = Val(Fasetxt.Text + 180) * Math.PI / 180
                    ' This must be set before ecuacion_Ola so Ola2 is filled, and before
                    ' Fuerza_Neta so its result goes to FuerzNet2 instead of overwriting
                    ' FuerzNet.
                    torsioncont = 2
                    ecuacion_Ola(fase, L, h, 0, c, flag0)
                    corte_casco()
                    Volumen_Carena(flag0)
                    iteracion_diferencial(fase, L, h, inch, c, flag0)
                    Plotea_OlaTwist(fase, L, h, inch, c, flag0)
                    Fuerza_Neta(2)
                    ' torsion needs FuerzNet from the first phase and FuerzNet2 from the
                    ' shifted one, and it resets torsioncont to 0.
                    torsion()
                    Cumulative_Tors()
                    Lateral_Bend_Pressures()
                End If
                ' Shear and moment use FuerzNet only, so the shifted phase does not change
                ' them.
                Cortantes()                       'calcula las cortantes longitudinales
                Flectores()                       'calcula los flectores

            Else
                PesosT()                          'suma pesos y cargas

                fase = Val(Fasetxt.Text) * Math.PI / 180
                inch = 0
                iteracion_iteracion(fase, L, h, inch, c, flag0)
                torsioncont = 1
                Fuerza_Neta(1)                    'Fuerza neta a cada laalura de CG de bloque
                Plotea_Ola(fase, L, h, inch, c, flag0)

                If Options.bendlbl.Text = "yes" Then
                    inch = 0
                    c = 0
                    fase = Val(Fasetxt.Text + 180) * Math.PI / 180
                    torsioncont = 2
                    ecuacion_Ola(fase, L, h, 0, c, flag0)
                    corte_casco()
                    Volumen_Carena(flag0)
                    iteracion_iteracion(fase, L, h, inch, c, flag0)
                    Plotea_OlaTwist(fase, L, h, inch, c, flag0)
                    Fuerza_Neta(2)
                    torsion()
                    Cumulative_Tors()
                    Lateral_Bend_Pressures()
                End If
                Cortantes()                       'calcula las cortantes longitudinales
                Flectores()                       'calcula los flectores

            End If
            If Options.bendlbl.Text = "yes" Then
                Plotea_Twist()
            Else
                plotea_Bend()
            End If

        End If 'flag=1


        Calculolbl.Text = "1"


    End Sub

    Private Sub Addloadbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Addloadbtn.Click

        dtgv1.Rows.Insert(dtgv1.CurrentCell.RowIndex)
    End Sub

    Private Sub DelLoadbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelLoadbtn.Click
        Dim fila As Integer
        fila = dtgv1.CurrentCell.RowIndex
        ' The DataGridView new-row placeholder cannot be removed, hence the check.
        If Not dtgv1.Rows(fila).IsNewRow Then dtgv1.Rows.RemoveAt(fila)


    End Sub

    Public Sub calcula_grid()
        Dim ppg0, Weight As Double
        Dim KGcarga, PpgTot, TotPeso, MomNeto, PesoCG As Double
        Dim x As Integer
        Dim rows As Integer
        Dim ppg1, ppg2 As Double
        Dim CGcarga As Double

        rows = dtgv1.RowCount


        ' reparte_carga only adds to PesoCarg, so it is cleared here; otherwise loads from the
        ' previous Compute would accumulate.
        ReDim PesoCarg(dimensionM)                                      'ponemos a zero los item Weight
        PpgTot = 0
        PesoCG = 0
        TotPeso = 0
        KGcarga = 0

        For x = 0 To rows - 1
            Weight = Val(dtgv1.Item(1, x).Value)                         'Weight at x
            ppg0 = Val(dtgv1.Item(2, x).Value)                           'Ppg
            ppg1 = Val(dtgv1.Item(3, x).Value)                           '# mass entrees
            ppg2 = Val(dtgv1.Item(4, x).Value)                           '# mass entrees
            ' Only rows whose two end positions differ are spread into PesoCarg. Rows with
            ' equal ends count in the totals below but not in the per-station loads used by
            ' PesosT.
            If ppg1 <> ppg2 Then reparte_carga(ppg1, ppg0, ppg2, Weight) 'distribuye la masa puntual repartía si tiene longitud
            CGcarga = Val(dtgv1.Item(5, x).Value)                        'CG de la carga
            KGcarga = Val(dtgv1.Item(6, x).Value)                         'KG of the load

            TotPeso = TotPeso + Weight
            PpgTot = PpgTot + (ppg0 * Weight)
            PesoCG = PesoCG + (CGcarga * Weight)
            MomNeto = MomNeto + (KGcarga * Weight)
        Next
        desplaz = TotPeso
        disptxt.Text = desplaz.ToString()


        ' If every weight is zero these Double divisions give NaN or Infinity rather than an
        ' error, and those values flow into the stability and draft results.
        KG = MomNeto / desplaz
        PpG = PpgTot / desplaz

        LcG = PpG                         'Position from midship
        TtG = PesoCG / desplaz

        KGtxt.Text = KG.ToString()
        Form1.TTGtxt.Text = TtG.ToString()

    End Sub

    Public Sub reparte_carga(ByVal Ppg1 As Double, ByVal Ppg0 As Double, ByVal Ppg2 As Double, ByVal peso As Double)
        'xa es la primera posición a la izquierda de Ppg1
        'el peso se distribuye entre Ppg1 y Ppg2
        Dim x1, x2, xini As Double
        Dim Ppgaux As Double
        Dim i, t, nump, pcm As Integer
        Dim Jpos1, Jpos2 As Integer
        Dim Xbase() As Double
        Dim p, intlong As Double
        Dim Pi, Pf As Double
        Dim A, B As Double

        Ppgaux = Ppg1
        ' The ends are swapped so Ppg1 is always the lower position, and Ppg0 is then measured
        ' from it.
        If Ppg1 > Ppg2 Then
            Ppg1 = Ppg2
            Ppg2 = Ppgaux
        End If

        intlong = Ppg2 - Ppg1
        p = peso

        x1 = Ppg0 - Ppg1
        ' A straight-line load with no negative end can only have its centroid in the middle
        ' third of its length, so x1 is clamped to that band. At either limit one end
        ' intensity becomes zero.
        If x1 < intlong / 3 Then
            MsgBox("Unvalid load distribution" & vbCrLf & _
                "Adjusting to closest lower point")
            x1 = intlong / 3
        End If
        If x1 > 2 * intlong / 3 Then
            MsgBox("Unvalid load distribution" & vbCrLf & _
            "Adjusting to closest upper point")
            x1 = 2 * intlong / 3

        End If

        ' A and B are the intensities at Ppg2 and Ppg1 of a straight-line load whose total is
        ' p and whose centroid lies x1 from Ppg1. Example: intlong 10, p 100 and x1 5 give A =
        ' B = 10, a uniform load; x1 = 10/3 gives B = 20 and A = 0, a triangle.
        A = -2 * p * (intlong - 3 * x1) / intlong ^ 2
        B = (4 * intlong * p - 6 * p * x1) / intlong ^ 2

        'nump es el número de puntos posibles dentro del rango
        'i es el número real de puntos que se están utilizando
        'nums es la posición en el array de cuads del primer punto
        'igual lo es el array PesoCarg() para modificar el pesos en la misma posición
        For i = 0 To cuads.Length - 1
            ' Jpos1 is the first station strictly past Ppg1 and Jpos2 the last station
            ' strictly before Ppg2. If no station qualifies, the index stays 0.
            If cuads(i) > Ppg1 Then
                Jpos1 = i                                  'Position of init point in the array
                Exit For
            End If
        Next
        For i = cuads.Length - 1 To 0 Step -1
            If cuads(i) < Ppg2 Then
                Jpos2 = i                                   'Posicion of last point in the array
                Exit For
            End If
        Next

        nump = Jpos2 - Jpos1
        ReDim Xbase(nump + 2)

        'Si el número de puntos es 0 no lo distribuye, lo asigna directamente al más
        'próximo de la derecha a la cuaderna
        If nump < 0 Then                                    'Si es 0 le asigna todo el peso 1 sección

            PesoCarg(Jpos1) = PesoCarg(Jpos1) + peso
            Exit Sub

        Else

            ' Xbase holds Ppg1, every station inside the load, then Ppg2, so nump + 3 points
            ' bound nump + 2 strips.
            Xbase(0) = Ppg1                                  'array de los puntos de cálculo
            Xbase(Xbase.Length - 1) = Ppg2
            t = 1
            For i = Jpos1 To Jpos2
                Xbase(t) = cuads(i)
                t = t + 1
            Next


            ' Each strip's trapezoid weight is added to the station at its right end. The
            ' strip ending at Ppg2 lands on Jpos2 + 1, so PesoCarg must reach one entry past
            ' Jpos2.
            pcm = Jpos1
            For i = 1 To Xbase.Length - 1
                x1 = Xbase(i - 1) - Ppg1                'posición de la cuaderna izda en la carga repartida
                x2 = Xbase(i) - Ppg1                    'posición de la cuaderna izda en la carga repartida

                xini = x2 - x1

                Pi = B + (x1 / intlong * (A - B))       'peso en las cuadernas
                Pf = B + (x2 / intlong * (A - B))


                ' peso is ByVal, so reusing it for the strip weight leaves the caller's row
                ' weight unchanged.
                peso = 0.5 * xini * (Pi + Pf)

                PesoCarg(pcm) = PesoCarg(pcm) + peso
                pcm = pcm + 1
            Next


        End If

    End Sub

    Public Sub calados()

        Dim LWL, KMtrim, Trimcm, km2, Ctr, TrimPr, TrimPp, Cpr, Cpp, LCF, LCB As Double

        KMtrim = Val(dtgv2.Item(17, 0).Value)        'La proporciona el programa libre
        LWL = Val(dtgv2.Item(2, 0).Value)             'eslora en la flotación
        LCB = Val(dtgv2.Item(6, 0).Value)
        LCF = Val(dtgv2.Item(13, 0).Value)                'LCF from midship in meters
        Ctr = Val(dtgv2.Item(0, 0).Value)                'trim draft

        Mtu = desplaz * (KMtrim - KG) / (LWL * 100)    ' depende del trim en % (/100)
        Trimcm = desplaz * (LCB - PpG) / Mtu
        km2 = (LWL / 2 - LCF)
        ' The trim is split between the ends in proportion to LWL/2 + km2 and LWL/2 -
        ' km2, which add up to LWL, so TrimPr + TrimPp = Trimcm / 100. Example: LWL 100, LCF 40
        ' and Trimcm 50 give km2 10, TrimPr 0.3 and TrimPp 0.2.
        TrimPr = (Trimcm * (LWL / 2 + km2)) / (LWL * 100)   'Trimcm in cm
        TrimPp = (Trimcm * (LWL / 2 - km2)) / (LWL * 100)
        Cpr = Ctr - TrimPr
        Cpp = Ctr + TrimPp

        Cmtxt.Text = Ctr.ToString()
        Cprtxt.Text = Cpr.ToString()
        Cpptxt.Text = Cpp.ToString()

        TrimPPtxt.Text = Format(Trimcm / 100, "00.00")

    End Sub

    Public Sub construye_Bonj(ByVal ydim As Integer, ByVal xdim As Integer)
        ' Column 0 holds the draft and each further column holds one station, hence one more
        ' column than stations.
        ReDim bonj(ydim, xdim)
        ReDim Ola(xdim - 1)
        ReDim Ola2(xdim - 1)
        ReDim areas(xdim - 1)
        ReDim cuads(xdim - 1)

    End Sub

    Public Sub copia_Bonjean(ByVal x As Integer, ByVal y As Integer, ByVal Ym As Integer, ByVal Xm As Integer)
        bonj(y, x) = Val(Bonjeantxt.Text)
        ' bony is the last draft row index that corte_casco searches.
        bony = Ym
        bonx = Xm
    End Sub

    Public Sub copia_Cuads(ByVal x As Integer)
        cuads(x) = Val(Seccionestxt.Text)
    End Sub

    Public Sub construye_pesosum(ByVal xdim As Integer)

        ' These arrays get xdim + 1 entries, which matches vols when xdim equals the station
        ' count passed to construye_Bonj.
        ReDim pesosL(xdim)
        ReDim BlockCG(xdim)
        ReDim PesoCarg(xdim)
        ReDim PesoTOT(xdim)
        dimensionM = xdim
    End Sub

    Public Sub Copia_pesosum(ByVal x As Integer)
        pesosL(x) = Val(PesoProptxt.Text)
        BlockCG(x) = Val(BlockCGtxt.Text)
    End Sub


    Public Sub ecuacion_Ola(ByVal faseW As Double, ByVal L As Double, ByVal h As Double, ByVal incz As Double, ByVal incalfa As Double, ByVal flag0 As Integer)
        Dim argS, Lrel, AmplW, Heelrad As Double
        Dim nseccion As Integer
        Dim SinOla2 As Double
        Dim SinOla As Double
        Dim x, pi As Double
        Dim x2 As Double
        Dim r As Double


        Array.Clear(Ola, 0, Ola.Length - 1)
        Array.Clear(Ola2, 0, Ola.Length - 1)


        Dim PLio As Double

        nseccion = cuads.Length - 1
        pi = Math.PI


        Heelrad = incalfa * pi / 180

        ' In still water the wave length becomes the last station position and the height 0,
        ' so with no heel every Ola entry equals incz.
        If flag0 = 0 Then L = 0
        If L = 0 Then
            L = cuads(nseccion)
            h = 0           'en aguas tranquilas
        End If

        Lrel = cuads(nseccion) / L
        argS = pi * Lrel
        ' Half the height is the amplitude, so crest to trough equals h.
        AmplW = h / 2                                'Amplitud Ola función seno
        Chart2.ChartAreas(0).AxisX.Minimum = cuads(0) - cuads(nseccion) / 2
        Chart2.ChartAreas(0).AxisX.Maximum = cuads(nseccion) / 2

        For nseccion = 0 To cuads.Length - 1
            PLio = cuads(nseccion) - cuads(cuads.Length - 1) / 2
            ' This maps a station to wave phase, with midship at phase 0: x = (station - half
            ' length) * 2π / L. Example: L 100 and a station 25 m forward of midship give x =
            ' π/2.
            x = PLio * 2 * argS / cuads(cuads.Length - 1)
            SinOla = AmplW * Math.Cos(x + faseW)

            r = x * Math.Sin(Heelrad) + SinOla * Math.Cos(Heelrad) + incz
            Ola(nseccion) = r

            If torsioncont = 2 Then
                'calcula las olas para la parte del casco en el otro lado
                SinOla2 = AmplW * Math.Cos(x + faseW - pi)
                x2 = x * Math.Sin(Heelrad) + SinOla2 * Math.Cos(Heelrad) + incz
                Ola2(nseccion) = x2
            End If

        Next

    End Sub

    Public Sub corte_casco()
        Dim j, x As Integer
        Dim altura, Saux, mbaosinf, dbaosinf, mbaosI, quedan As Double
        Dim ydif, dbaosI As Double
        Dim calado As Double

        Dim apert As Double
        Dim areaB As Double

        calado = Val(dtgv2.Item(0, 0).Value)       'trim draft in metros

        mbaosinf = 0
        mbaosI = 0
        dbaosinf = 0
        dbaosI = 0

        For x = 0 To cuads.Length - 1
            ' Column 0 of bonj holds drafts by row, and column x + 1 holds the section areas
            ' for station x.
            altura = calado + Ola(x)                'High of the determined point
            If altura > bonj(0, 0) Then             'if bellow the keel, impossible, must be missing point in the Bonjean table 
                ' Because altura is below the last draft row, the search below always finds a
                ' row with a greater draft.
                If altura < bonj(bony, 0) Then      'if above the max draft, no beam at that draft

                    For j = 0 To bony
                        If bonj(j, 0) > altura Then 'find between witch drafts I am, and beams
                            mbaosI = bonj(j, x + 1) 'I have to add 1 which is the column where 
                            dbaosI = bonj(j, 0)
                            If j <> 0 Then        ' in case I need to take the lower value
                                mbaosinf = bonj(j - 1, x + 1)
                                dbaosinf = bonj(j - 1, 0)
                            Else
                                mbaosinf = bonj(j, x + 1)
                                dbaosinf = bonj(j - 1, 0)
                            End If
                            Exit For
                        End If
                    Next
                    ydif = altura - dbaosinf
                    apert = dbaosI - dbaosinf
                    ' This is linear interpolation between two draft rows. Example: drafts 2
                    ' and 4 with areas 10 and 30 give 20 at altura 3.
                    Saux = (mbaosI - mbaosinf) / apert
                    quedan = Saux * ydif
                    areaB = mbaosinf + quedan
                    areas(x) = areaB                'area seccion bajo el nivel del mar no se corrige
                Else
                    ' Heights at or above the top draft row give zero area, as do heights at
                    ' or below the first row.
                    areas(x) = 0
                End If    'altura <max ~altura>max
            Else
                areas(x) = 0
            End If   'menor que el Draf mayor que max draft
        Next 'X

    End Sub


    Public Sub Volumen_Carena(ByVal flag0 As Integer)
        Dim a, E As Integer
        Dim Differ As Double
        Dim dif, Mom, ValueTot, densw As Double
        Dim AreaM, AreaM1 As Double
        Dim Value, MomTotal As Double

        ' Pass 0 starts with a factor of 1 so the raw still-water volume can be measured.
        If flag0 = 0 Then FcorreccionDesp = 1
        densw = Val(denstxt.Text)


        a = areas.Length - 1
        Dim Mom1 As Double
        ' vols has one more entry than areas, so BlockCG and PesoTOT must hold at least that
        ' many entries for Fuerza_Neta.
        ReDim vols(a + 1)


        dif = 0
        Mom = 0                             'Moment absoluto

        LBW = 0
        Despw = 0
        For E = 0 To a - 1
            Differ = cuads(E + 1) - cuads(E)                   'Separation between cuadernas
            AreaM = areas(E + 1)           'Area de la cuaderna E+1
            AreaM1 = areas(E)              'Area de la cuaderna anterior
            ' The trapezoid rule is applied per interval between stations E and E+1, times
            ' density and the correction factor; the interval is block E+1, as in Form1.
            ValueTot = 0.5 * Differ * (AreaM + AreaM1) * densw * FcorreccionDesp  'Incremental Volumen
            dif = dif + ValueTot                       'Actualiza el incremental acumulado
            Mom = BlockCG(E + 1) * ValueTot           'Moment absoluto a actualizar
            Mom1 = Mom1 + Mom                          'Acumula el moment
            vols(E + 1) = ValueTot
        Next
        Value = dif + 0.5 * densw * (areas(0) + areas(a))           'Acumula la primera y ultima cuaderna
        MomTotal = Mom1 + BlockCG(0) * vols(0) + BlockCG(a + 1) * vols(a + 1)     'Acumula los segmentos extremos
        If flag0 = 0 Then
            ' Example: raw buoyancy 9800 against desplaz 10000 sets the factor to about
            ' 1.0204, and later wave passes are scaled the same way.
            FcorreccionDesp = desplaz / Value
        End If                              'Si no es la primera vez no corrige el desplazmiento
        vols(0) = 0.5 * areas(0) * FcorreccionDesp
        vols(a + 1) = 0.5 * areas(a) * FcorreccionDesp


        'Displacements
        Despw = Value
        ' LCB is the moment of the interval buoyancies about BlockCG divided by the total
        ' buoyancy.
        LBW = MomTotal / Despw
        'We have the LCB, now we need the waterline
        'Y sale desplazamiento y LCB
        Bonytxt.Text = "LCB=" & Format(LBW, "00,0") 'Porque me sale en metros y le sumo el calado, la AP en m
    End Sub

    Public Sub PesosT()
        Dim x As Integer
        'A sum las weight items
        For x = 0 To BlockCG.Length - 1
            ' Fixed per-block weights are added to the loads spread by calcula_grid, which is
            ' cleared on every Compute.
            PesoTOT(x) = pesosL(x) + PesoCarg(x)
        Next

    End Sub

    ''' <summary>
    ''' This parameter shadows the torsioncont field; values below 2 select the first phase.
    ''' </summary>
    Public Sub Fuerza_Neta(ByVal torsioncont As Object)
        Dim bl As Integer
        Dim Multip, Sumfbl As Double
        Dim lim, fdisp As Double

        lim = vols.Length - 1                 'número de elementos
        'Initialize
        Sumfbl = 0
        ' 9.81 turns mass into weight when results are wanted in newtons, in both phases.
        If Options.Unitlbl.Text = "Newtons" Then Multip = 9.81 Else Multip = 1
        If torsioncont < 2 Then
            ' Both arrays are recreated only in the first phase, so the second phase must
            ' follow in the same run.
            ReDim FuerzNet(lim)
            ReDim FuerzNet2(lim)

            'dividimos las cargas de peso -cargas = Fuerzas netas por unidad de área

            For bl = 0 To lim                      'ordena las incrementales de peso en los CG de cada segmento

                FuerzNet(bl) = vols(bl) - PesoTOT(bl)      'Positivo echa hacia arriba
            Next

            For bl = 0 To lim
                Sumfbl = Sumfbl + FuerzNet(bl)
            Next

            ' fdisp is the fractional excess of buoyancy over weight. Scaling buoyancy by 1 -
            ' fdisp balances the totals so the shear curve closes near zero. Example: buoyancy
            ' 10100, weights 10000 and desplaz 10000 give fdisp 0.01 and a scaled buoyancy of
            ' 9999.
            fdisp = (Sumfbl) / desplaz


            For bl = 0 To lim
                FuerzNet(bl) = (vols(bl) - (vols(bl) * fdisp) - PesoTOT(bl)) * Multip
            Next

        Else 'aplica cuando hay bende para calcula la segunda posición

            For bl = 0 To lim                      'ordena las incrementales de peso en los CG de cada 

                FuerzNet2(bl) = vols(bl) - PesoTOT(bl)


            Next

            For bl = 0 To lim
                Sumfbl = Sumfbl + FuerzNet2(bl)
            Next
            fdisp = (Sumfbl) / desplaz
            For bl = 0 To lim
                FuerzNet2(bl) = (vols(bl) - (vols(bl) * fdisp) - PesoTOT(bl)) * Multip

            Next

        End If

    End Sub

    Public Sub Cortantes()

        Dim bl As Integer
        Dim Shear, ShearMx, xCG As Double
        Dim del_area, del_y As Double

        ReDim Cort(BlockCG.Length)
        Cort(0) = 0
        Shear = 0
        ShearMx = 0
        xCG = BlockCG(0)
        ' Shear is the running trapezoid integral of net force over the block centre
        ' positions; the largest absolute value and its position are kept.
        For bl = 1 To FuerzNet.Length - 1
            del_y = BlockCG(bl) - BlockCG(bl - 1)               'distancia vertical entre cuadernas entre cuadernas
            xCG = BlockCG(bl)                                          'Axila del área entre cuadernas
            del_area = (0.5 * (del_y * (FuerzNet(bl - 1) + FuerzNet(bl))))        'área subida de cotas
            Cort(bl) = Cort(bl - 1) + del_area            'área acumulada de la curva de fuerzas
            If Math.Abs(Cort(bl)) > Math.Abs(Shear) Then
                Shear = Cort(bl)
                ShearMx = xCG
            End If
        Next
        ' The sign is reversed for display.
        Sheartxt.Text = (Shear * (-1)).ToString()
        ShearAt.Text = ShearMx.ToString()
    End Sub

    Public Sub Flectores()
        Dim bl As Integer
        Dim xCG, area, del_y, del_p, Del_mom, del_moment, BendMx, xK As Double

        ReDim Flect(BlockCG.Length)
        Flect(0) = 0

        BendMx = 0
        ' Bending moment is the running trapezoid integral of shear.
        For bl = 1 To FuerzNet.Length - 1
            del_y = BlockCG(bl) - BlockCG(bl - 1)               'distnaciaas de peso entre flectores entre cuadernas
            xCG = BlockCG(bl)                              'distancia a CG bloque
            area = (0.5 * (del_y * (Cort(bl - 1) + Cort(bl))))        'flectores acumulado
            Flect(bl) = Flect(bl - 1) + area
        Next

        'calculo del flector
        Del_mom = BlockCG(BlockCG.Length - 1) - BlockCG(0)
        ' A straight line through zero at the first block is subtracted, with slope
        ' Flect(BlockCG.Length - 1) over the full span, to close the curve at zero at the last
        ' block. Example: a span of 100 and a value of 50 there remove 0.5 per metre.
        del_p = Flect(BlockCG.Length - 1) / Del_mom
        For bl = 1 To FuerzNet.Length - 1
            xCG = BlockCG(bl)
            del_moment = del_p * (xCG - BlockCG(0))
            Flect(bl) = Flect(bl) - del_moment

            If Math.Abs(Flect(bl)) > Math.Abs(BendMx) Then
                BendMx = Flect(bl)
                xK = xCG
            End If
        Next

        Bendtxt.Text = (BendMx * (-1)).ToString()
        BendAt.Text = xK.ToString()
    End Sub


    Public Sub torsion()
        Dim dy, alfa, ff, xK As Double
        Dim j, bl, i As Integer
        Dim fila As Integer
        Dim cuadI As Double


        'dy es el brazo de palanca medio de la borda
        'tra la GM termina la variación
        'en aguas tranquilas da cero
        'Cuando da cero es que no escora, da un poco de dispersión 
        fila = dtgv1.RowCount
        dy = Val(Ymaxtxt.Text) / 2                              'Anchura máxima/2 la ab suele coindicir
        i = vols.Length - 1
        ReDim tors(i)
        Chart3.Series("TOR").Points.Clear()

        For j = 0 To fila - 1
            alfa = Val(dtgv1.Item(1, j).Value)
            ff = Val(dtgv1.Item(2, j).Value)
            cuadI = Val(dtgv1.Item(5, j).Value)


            For bl = 0 To i - 1
                xK = 0
                If bl > 0 Then
                    If ff > cuads(bl - 1) And ff < cuads(bl) Then
                        xK = alfa * cuadI
                    Else
                        xK = 0
                    End If
                End If
                ' The twist load per block is half the breadth from Ymaxtxt times the
                ' net-force difference between the two phases, set with the first row, plus
                ' the load term xK of every row whose Lcg lies in the block.
                If j = 0 Then tors(bl) = dy * (FuerzNet(bl) - FuerzNet2(bl))               'No demasiado correcta
                tors(bl) = tors(bl) + xK
            Next
        Next
        torsioncont = 0
        Calculolbl.Text = "1"

    End Sub

    Public Sub Cumulative_Tors()
        Dim del_x, del_alfa2, Torsc2, XC2 As Double
        Dim bl, ffc, fact As Integer
        Dim xKtors As Double
        ReDim torsT(BlockCG.Length)
        torsT(0) = 0

        Torsc2 = 0
        xKtors = BlockCG(0)
        ' This is the running trapezoid integral of tors along the block centres.
        For bl = 1 To BlockCG.Length - 1
            del_x = BlockCG(bl) - BlockCG(bl - 1)                             'distnacia entre cuadernas
            xKtors = BlockCG(bl)
            del_alfa2 = (0.5 * (del_x * (tors(bl - 1) + tors(bl))))              'valor incrementaL de la torsión
            torsT(bl) = torsT(bl - 1) + del_alfa2

        Next

        'denominado de la fórmula, es el CG del barco + la eslora /2 calculada con las cuadernas
        fact = BlockCG.Length - 1

        For bl = 1 To BlockCG.Length - 1
            'parte proporcional de la torsión por el momento de la carga debido a la posición xCG
            ffc = BlockCG(bl)
            torsT(bl) = torsT(bl) - (torsT(bl) * ffc) / (fact - ffc)

            If Math.Abs(torsT(bl)) > Math.Abs(Torsc2) Then
                Torsc2 = torsT(bl)
                XC2 = xKtors
            End If

        Next
        GZMtxt.Text = torsT(BlockCG.Length - 1)
        Form1.escora_olas()
    End Sub

    Public Sub Lateral_Bend_Pressures()
        Dim x As Integer
        Dim largo, brazo, densw, multip, press1, press2 As Double

        largo = areas.Length - 1

        densw = Val(denstxt.Text)                                'densidad kg/m3

        ' 0.1019367991845056 is 1/9.81, converting to mass units when newtons are not
        ' selected.
        If Options.Unitlbl.Text = "Newtons" Then multip = 1 Else multip = 0.1019367991845056

        ReDim PressForce(largo + 1)
        For x = 1 To largo - 1
            brazo = cuads(x + 1) - cuads(x)
            press1 = (1 + Ola(x) / 10 * densw) * multip
            press2 = (1 + Ola2(x) / 10 * densw) * multip
            ' Each entry is the relative side pressure times the station spacing; entries 0,
            ' largo and largo + 1 then take the nearest computed entry.
            PressForce(x) = brazo * (press1 - press2)      ' Presión relativa, brazos vertidos 1 en cada cuaderna
        Next
        PressForce(0) = PressForce(1)
        PressForce(largo) = PressForce(largo - 1)
        PressForce(largo + 1) = PressForce(largo)

    End Sub

    Public Sub lateral_cort()                                     'no utilizada no afecta a la escora
    End Sub

End Class
