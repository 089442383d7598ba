' Draws trochoidal wave profiles and the torque or bending results on shared charts, balances the
' hull on a wave by iterating sinkage and trim, estimates a wave-motion value az, and handles the
' menu commands that load ship data and cargo tables and save cargo. Both balance routines repeat
' ecuacion_Ola, corte_casco and Volumen_Carena, then re-read Despw, LcG and LBW until both gaps
' fall within tolerance. iteracion_iteracion shares the class fields incL, alfa2, K and precision
' with Rotacion_Ola, which changes the trim between its passes. Calculolbl becomes "1" after
' either balance routine, and the tabulated stability menu checks it before showing tables.
Imports System.IO
Imports System.Drawing.Drawing2D
Partial Public Class CARGO
   Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Samples a trochoid across the hull length cuads(n). The horizontal term RA reduces to xquad
    ''' because B*2*A/cuads(n) equals 1. The point is then moved by -(h/2)·sin and raised by
    ''' (h/2)·cos of the phase angle. When flag0 is 0 or L is 0, the wave length becomes cuads(n)
    ''' and h becomes 0, so a flat line is drawn.
    ''' </summary>
    Public Sub Plotea_Ola(ByVal faseW As Double, ByVal L As Double, ByVal h As Double, ByVal incz As Double, ByVal incalfa As Double, ByVal flag0 As Integer)
        Dim n As Integer
        Dim A, B, C, x, xquad, xcero, RA, RB, RC As Double

        n = cuads.Length - 1
        Dim Lrel As Double
        Dim pi As Double = Math.PI


        If flag0 = 0 Then
            L = 0
        End If
        If L = 0 Then
            L = cuads(n)
            h = 0
        End If
        Lrel = cuads(n) / L
        A = pi * Lrel
        B = L / (2 * pi)
        C = h / 2

        Chart2.Series("BJ").Points.Clear()
        Chart2.Series("BJ2").Points.Clear()


        ' The axis runs from cuads(0)-cuads(n)/2 to cuads(n)/2. When cuads(0) is 0, this matches
        ' the centred xquad range.
        Chart2.ChartAreas(0).AxisX.Minimum = cuads(0) - cuads(n) / 2
        Chart2.ChartAreas(0).AxisX.Maximum = cuads(n) / 2

        ' A step of cuads(n)/100 gives about 101 samples. Floating-point accumulation can drop the
        ' final one.
        For x = 0 To cuads(n) Step cuads(n) / 100

            xquad = x - cuads(n) / 2
            ' For example, with cuads(n)=100 and L=50, Lrel is 2 and A is 2π, so xcero spans -2π
            ' to 2π and two full waves are drawn.
            xcero = xquad * 2 * A / cuads(n)

            RA = B * xcero
            RB = -C * Math.Sin(xcero + faseW)
            RC = C * Math.Cos(xcero + faseW)

            Chart2.Series("BJ").Points.AddXY(RA + RB, RC)
        Next x

    End Sub
    ''' <summary>
    ''' Draws the same trochoid twice. BJ2 uses faseW and BJ uses faseW-π, which negates both the
    ''' sine and cosine terms, so BJ has a trough wherever BJ2 has a crest.
    ''' </summary>
    Public Sub Plotea_OlaTwist(ByVal faseW As Double, ByVal L As Double, ByVal h As Double, ByVal incz As Double, ByVal incalfa As Double, ByVal flag0 As Integer)
        Dim n As Integer
        Dim A, B, C, x, xquad, xcero, RA, RB, RC As Double

        n = cuads.Length - 1
        Dim Lrel As Double
        Dim pi As Double = Math.PI

        If flag0 = 0 Then
            L = 0
        End If
        If L = 0 Then
            L = cuads(n)
            h = 0
        End If
        Lrel = cuads(n) / L
        A = pi * Lrel
        B = L / (2 * pi)
        C = h / 2

        Chart2.Series("BJ").Points.Clear()
        Chart2.Series("BJ2").Points.Clear()

        Chart2.ChartAreas(0).AxisX.Minimum = cuads(0) - cuads(n) / 2
        Chart2.ChartAreas(0).AxisX.Maximum = cuads(n) / 2

        For x = 0 To cuads(n) Step cuads(n) / 100

            xquad = x - cuads(n) / 2
            xcero = xquad * 2 * A / cuads(n)

            RA = B * xcero
            RB = -C * Math.Sin(xcero + (faseW - pi))
            RC = C * Math.Cos(xcero + (faseW - pi))

            Chart2.Series("BJ").Points.AddXY(RA + RB, RC)
        Next x

        For x = 0 To cuads(n) Step cuads(n) / 100

            xquad = x - cuads(n) / 2
            xcero = xquad * 2 * A / cuads(n)

            RA = B * xcero
            RB = -C * Math.Sin(xcero + faseW)
            RC = C * Math.Cos(xcero + faseW)
            Chart2.Series("BJ2").Points.AddXY(RA + RB, RC)
        Next x

    End Sub
    ''' <summary>
    ''' Shares Chart3, Chart4 and Chart5 with plotea_Bend. All seven series are cleared, so the
    ''' bending curves disappear and only TOR, Shear_torque and Side_press are filled. The loop is
    ''' bounded by vols, so tors, torsT, PressForce and BlockCG need at least vols.Length entries.
    ''' </summary>
    Public Sub Plotea_Twist()
        Dim i, n As Integer
        Dim bl As Double
        n = vols.Length - 1
        Chart3.Series("FZnet").Points.Clear()
        Chart3.Series("PPr").Points.Clear()
        Chart3.Series("TOR").Points.Clear()
        Chart4.Series("Shear_torque").Points.Clear()
        Chart4.Series("Cort").Points.Clear()
        Chart5.Series("Flect").Points.Clear()
        Chart5.Series("Side_press").Points.Clear()

        Chart3.Titles.Clear()
        Chart3.Titles.Add("Torque/length")
        Chart4.Titles.Clear()
        ' Val gives 0 for non-numeric text. The format pads the value, for example 5.5 becomes
        ' "05.500".
        Chart4.Titles.Add("Twist Shear heel to->" & Format(Val(DYNtxt.Text), "00.000"))
        Chart5.Titles.Clear()
        Chart5.Titles.Add("Lateral Forces")

        For i = 0 To n
            bl = BlockCG(i)
            Chart3.Series("TOR").Points.AddXY(bl, tors(i))
            Chart4.Series("Shear_torque").Points.AddXY(bl, torsT(i))
            Chart5.Series("Side_press").Points.AddXY(bl, PressForce(i))
        Next i


    End Sub

    Public Sub plotea_Bend()
        Dim i As Integer
        Dim n As Integer
        Dim bl As Double
        Dim Multip As Double
        n = vols.Length - 1
        Chart3.Series("FZnet").Points.Clear()
        Chart3.Series("PPr").Points.Clear()
        Chart3.Series("TOR").Points.Clear()
        Chart4.Series("Shear_torque").Points.Clear()
        Chart4.Series("Cort").Points.Clear()
        Chart5.Series("Flect").Points.Clear()
        Chart5.Series("Side_press").Points.Clear()

        Chart3.Titles.Clear()
        Chart3.Titles.Add("Weights/Net Force")
        Chart4.Titles.Clear()
        Chart4.Titles.Add("Shear forces")
        Chart5.Titles.Clear()
        Chart5.Titles.Add("Longitudinal Bending Moments")

        ' When the unit label reads "Newtons", weights are multiplied by 9.81. Cort and Flect
        ' below are plotted without this factor.
        If Options.Unitlbl.Text = "Newtons" Then
            Multip = 9.81
        Else : Multip = 1
        End If

        For i = 0 To n
            bl = BlockCG(i)
            Chart3.Series("FZnet").Points.AddXY(bl, FuerzNet(i) * Multip)
            ' Weights are negated so they plot on the opposite side of the axis from the net
            ' force.
            Chart3.Series("PPr").Points.AddXY(bl, (-PesoTOT(i) * Multip))

        Next i

        Chart4.Series("Cort").Points.Clear()
        ' Writes 0 into the shared Cort array itself, so the shear curve starts at zero. Later
        ' values are plotted with their sign reversed.
        Cort(0) = 0
        bl = BlockCG(0)
        Chart4.Series("Cort").Points.AddXY(bl, Cort(0))
        ' This loop and the next are bounded by FuerzNet rather than vols, so Cort, Flect and
        ' BlockCG need FuerzNet.Length entries.
        For i = 1 To FuerzNet.Length - 1
            bl = BlockCG(i)
            Chart4.Series("Cort").Points.AddXY(bl, -Cort(i))
        Next

        Chart5.Series("Flect").Points.Clear()
        Flect(0) = 0
        bl = BlockCG(0)
        Chart5.Series("Flect").Points.AddXY(bl, Flect(0))
        For i = 1 To FuerzNet.Length - 1
            bl = BlockCG(i)
            Chart5.Series("Flect").Points.AddXY(bl, -Flect(i))
        Next

    End Sub
    ''' <summary>
    ''' Adjusts sinkage by adding the remaining displacement gap each pass, and adjusts trim by
    ''' adding angles computed from the LcG-LBW gap. When that gap reverses sign, the angle step is
    ''' divided by the number of reversals so far.
    ''' </summary>
    Sub iteracion_diferencial(ByVal fase As Double, ByVal L As Double, ByVal h As Double, ByVal inch As Double, ByVal rot As Double, ByVal flag0 As Integer)
        Dim desz, cocientez, incL, wishL, alfa, alfa2 As Double

        Dim cont, iterlimit As Integer
        Dim Surp, PcoefiL, Lges, alfa0 As Double
        cont = 0
        Dim error_rel As Double

        ' The tolerance is either a percentage of desplaz or an absolute value. If neither box is
        ' checked and torsioncont is 2, err keeps the value left by an earlier run.
        If FreeShipStress1files.Options.Relchk.Checked = True Then
            error_rel = Val(FreeShipStress1files.Options.Reltxt.Text)
            err = desplaz * error_rel / 100
        ElseIf FreeShipStress1files.Options.Abschk.Checked = True Then
            err = Val(FreeShipStress1files.Options.Abstxt.Text)
        ElseIf torsioncont <> 2 Then
            MsgBox("No ERROR configuration" & vbCrLf & " Set to relative 5%")
            err = desplaz * 5 / 100
            FreeShipStress1files.Options.Relchk.Checked = True
            FreeShipStress1files.Options.Reltxt.Text = "5"
        End If
        cont = 0
        'iterations limit
        Dim op_itlimit As Integer = 1
        ' An empty or zero limit box sets op_itlimit to 0, which leaves only the hard stop after
        ' 10000 passes.
        iterlimit = Val(FreeShipStress1files.Options.Itlimittxt.Text)
        If iterlimit = 0 Then op_itlimit = 0
        desz = desplaz - Despw


        ' The first sinkage estimate is the displacement gap over 100·Surp. For example, desz=50
        ' and Surp=10 give 0.05.
        Surp = Val(dtgv2(11, 0).Value) * 0.01 * Val(denstxt.Text)
        cocientez = desz / (100 * Surp)


        'gradiante

        wishL = LcG - LBW
        ' incL and alfa2 are declared locally here and hide the class fields of the same name, so
        ' Rotacion_Ola does not act on this routine's values.
        incL = wishL
        Dim dir1, dir2, cont1 As Integer
        dir1 = Math.Sign(wishL)
        dir2 = Math.Sign(incL)
        ' The trim angle is atan(PcoefiL/Lges) in degrees. For example, desplaz=1000, wishL=0.9,
        ' Mtu=10 and Lges=90 give PcoefiL=0.9 and about 0.573°.
        PcoefiL = desplaz * wishL / (100 * Mtu)
        Lges = Val(dtgv2(2, 0).Value)
        alfa0 = Math.Atan(PcoefiL / Lges)
        alfa = alfa0 * 180.0 / Math.PI

        ' The longitudinal tolerance scales with Lges. For example, Lges=90 gives 0.2.
        precision = Lges / 450

        alfa2 = 0
        cont1 = 0
        ' The loop continues until both the displacement gap and the LcG-LBW gap are within
        ' tolerance. One of them converging is not enough.
        Do While Not (Math.Abs(desz) < Math.Abs(err) And Math.Abs(incL) < precision)

            ' Sinkage accumulates, so each pass adds the correction for whatever gap remains.
            If Math.Abs(desz) > Math.Abs(err) Then cocientez += desz / (100 * Surp)
            If Math.Abs(incL) > Math.Abs(precision) Then

                PcoefiL = desplaz * wishL / (100 * Mtu)
                Lges = Val(dtgv2(2, 0).Value)
                alfa0 = Math.Atan(PcoefiL / Lges)
                alfa = alfa0 * 180.0 / Math.PI

                ' dir1 is the sign of the gap that produced the current angle, and dir2 is the
                ' sign now. A mismatch means the last rotation overshot, so the step is shrunk and
                ' turned toward the new gap. For example, on the third reversal the step is one
                ' third of the computed angle.
                If dir1 <> dir2 Then
                    cont1 += 1
                    alfa = Math.Abs(alfa / cont1) * dir2
                    wishL = incL
                End If

                alfa2 = alfa2 + alfa

            End If


            ' The wave is placed first, then the hull is cut, then volumes are computed. Despw,
            ' LcG and LBW are read only after all three.
            ecuacion_Ola(fase, L, h, cocientez, alfa2, flag0)
            corte_casco()
            Volumen_Carena(flag0)
            desz = desplaz - Despw


            incL = LcG - LBW
            dir2 = Math.Sign(incL)
            dir1 = Math.Sign(wishL)


            cont = cont + 1
            ' The check comes after the counter is incremented, so a limit of 5 stops after
            ' exactly 5 passes.
            If op_itlimit <> 0 Then
                If cont >= iterlimit Then
                    MsgBox("Max iterations limit= " & cont & " reached")
                    Exit Do
                End If
            End If
            If op_itlimit = 0 Then
                If cont > 10000 Then
                    MsgBox("10000 iterations performed" & vbCrLf & "Select a bigger number if desired")
                    Exit Do
                End If
            End If

        Loop

        Dim Erdes As Double
        ' The remaining gap is expressed as a percentage of desplaz. For example, desplaz=1000 and
        ' Despw=990 give "1.000 %".
        Erdes = (desplaz - Despw) * 100 / desplaz
        Calstxt.Text = "COMPLETED"
        DespWtxt.Text = "On wave Displacement " & Format(Despw, "00.00")
        Errortxt.Text = "Computation error " & Format(desplaz - Despw, "0.00") & "   " & Format(Erdes, "0.000") & " %"
        Itertxt.Text = "ITERATIONS: " & cont
        ' "1" marks a finished calculation. TabulatedStabilityToolStripMenuItem_Click refuses to
        ' run while this reads "0".
        Calculolbl.Text = "1"
        cont = 0
    End Sub

    ''' <summary>
    ''' Starts from a sinkage estimate and the given rot angle. Each pass then moves sinkage by a
    ''' fixed step of one tolerance toward the remaining gap, and calls Rotacion_Ola to adjust the
    ''' class field alfa2.
    ''' </summary>
    Sub iteracion_iteracion(ByVal fase As Double, ByVal L As Double, ByVal h As Double, ByVal inch As Double, ByVal rot As Double, ByVal flag0 As Integer)
        Dim desz, cocientez As Double
        Dim cont As Integer
        Dim iterlimit As Double


        Dim op_itlimit As Integer = 1

        iterlimit = Val(FreeShipStress1files.Options.Itlimittxt.Text)
        If iterlimit = 0 Then op_itlimit = 0
        Dim Surp, PcoefiL, err2, Lges, alfa0 As Double
        cont = 0
        Dim error_rel As Double

        If FreeShipStress1files.Options.Relchk.Checked = True Then
            error_rel = Val(FreeShipStress1files.Options.Reltxt.Text)
            err = desplaz * error_rel / 100
        ElseIf FreeShipStress1files.Options.Abschk.Checked = True Then
            err = Val(FreeShipStress1files.Options.Abstxt.Text)
        ElseIf torsioncont <> 2 Then
            MsgBox("No ERROR configuration" & vbCrLf & " Set to relative 5%")
            err = desplaz * 5 / 100
            FreeShipStress1files.Options.Relchk.Checked = True
            FreeShipStress1files.Options.Reltxt.Text = "5"
        End If

        cont = 0
        Surp = Val(dtgv2(11, 0).Value) * 0.01 * Val(denstxt.Text)
        ' This first pass with zero sinkage and angle rot measures the starting gaps.
        ecuacion_Ola(fase, L, h, 0, rot, flag0)
        corte_casco()
        Volumen_Carena(flag0)

        desz = desplaz - Despw
        cocientez = desz / (100 * Surp)

        'gradiante

        err2 = err / (100 * Surp)
        incL = LcG - LBW

        Lges = Val(dtgv2(2, 0).Value)
        PcoefiL = desplaz * incL / (100 * Mtu)
        ' Unlike iteracion_diferencial, the tangent uses 2·PcoefiL/Lges. This sets the class field
        ' alfa2 that Rotacion_Ola then adjusts.
        alfa2 = 180 * Math.Atan(2 * PcoefiL / Lges) / Math.PI

        precision = Lges / 450

        asiento = desplaz * precision / (100 * Mtu)
        alfa0 = 180 * Math.Atan(2 * asiento / Lges) / Math.PI
        Do While Not (Math.Abs(desz) < Math.Abs(err) And Math.Abs(incL) < precision)

            ecuacion_Ola(fase, L, h, cocientez, alfa2, flag0)
            corte_casco()

            Volumen_Carena(flag0)

            desz = desplaz - Despw


            cont = cont + 1
            Dim dir As Double
            dir = Math.Sign(desz)
            ' The step uses only the sign of desz. Once the displacement is within tolerance,
            ' sinkage still moves by ±err2 each pass until trim also converges.
            cocientez = cocientez + err2 * dir

            If op_itlimit <> 0 Then
                If cont >= iterlimit Then
                    MsgBox("Max iterations limit= " & cont & " reached")
                    Exit Do
                End If
            End If

            ' Runs after the limit check, so the pass that hits the limit ends without a final
            ' rotation.
            Rotacion_Ola(alfa0)

            If op_itlimit = 0 Then
                If cont > 10000 Then
                    MsgBox("10000 iterations performed" & vbCrLf & "Select a bigger number if desired")
                    Exit Do
                End If
            End If

        Loop
        Dim Erdes As Double
        Erdes = (desplaz - Despw) * 100 / desplaz
        Calstxt.Text = "COMPLETED"
        DespWtxt.Text = "On wave Displacement " & Format(Despw, "00.00")
        Errortxt.Text = "Computation error " & Format(desplaz - Despw, "0.00") & "   " & Format(Erdes, "0.000") & " %"
        Itertxt.Text = "ITERATIONS: " & cont
        Calculolbl.Text = "1"
    End Sub

    ''' <summary>
    ''' Works on the class fields incL, alfa2, K and precision, which iteracion_iteracion sets
    ''' before its loop. It adds a step of 1/K degrees toward the side where LcG lies relative to
    ''' LBW.
    ''' </summary>
    Sub Rotacion_Ola(ByVal pasoR As Double)
        Dim signoL, dirL As Double


        ' This is the sign left by the previous pass, or by iteracion_iteracion on the first call,
        ' read before incL is refreshed.
        signoL = Math.Sign(incL)

        incL = LcG - LBW
        If Math.Abs(incL) <= precision Then Exit Sub

        If LBW < LcG Then dirL = 1 Else dirL = -1

        alfa2 = alfa2 + dirL / K

        ' An overshoot is detected by the LcG-LBW gap changing sign since the last pass. The step
        ' is then undone and replaced by 1/K with K one higher, and later steps keep that size, so
        ' after successive overshoots the step is 1, 1/2, 1/3 degree. K is reset only by COMPUTE
        ' STRESS.
        If Math.Sign(incL) = -signoL Then
            alfa2 = alfa2 - dirL / K
            K = K + 1
            alfa2 = alfa2 + dirL / K
        End If

    End Sub

    ''' <summary>
    ''' Samples the same trochoid as Plotea_Ola to find the point with the largest ratio of
    ''' horizontal to vertical change. It then compares wave heights half the combined speed VWx
    ''' before and after that phase, and stores the difference of the two height changes in the
    ''' class field az.
    ''' </summary>
    Sub wave_motion()
        Dim ec, Wlength, Fase, Lrel, C, P, x As Double
        Dim m, Celeridad, wh, Xc, y, za As Double
        Dim n As Integer


        Dim Vel, Beart, Vel_wave As Double

        n = cuads.Length - 1

        Wlength = Val(Wlengthtxt.Text)
        wh = Val(Wheighttxt.Text)

        ' For example, Wlength=156 gives 3.03·√100 = 30.3.
        Celeridad = 3.03 * Math.Sqrt((Wlength / 1.56))



        za = 0
        Lrel = cuads(n) / Wlength


        ec = Math.PI * Lrel
        Fase = Val(Fasetxt.Text) * Math.PI / 180

        Beart = Val(Beartxt.Text)
        Vel = Val(Vbtxt.Text)
        Dim VWx As Double
        Vel_wave = Celeridad * Math.Cos(Math.PI * Beart / 180)
        ' The sum is scaled by 1852/3600, the knots-to-metres-per-second factor, so Vel and
        ' Vel_wave are taken as knots. Vel_wave is the wave speed projected by the cosine of the
        ' bearing in degrees.
        VWx = (Vel + Vel_wave) * 1852 / 3600

        Dim ze, zant As Double

        P = Wlength / (2 * Math.PI)
        C = wh / 2  ' HALF WAVE HEIGHT
        za = 0
        Dim DY As Double = 0
        Dim delta As Double = 0
        m = 0
        Dim mmax, incd1, incz2, incc1, incc2, zinc1, zinc2, inca, incb, xquad As Double


        For xquad = 0 To cuads(n) Step cuads(n) / 100
            zant = za
            DY = delta
            x = xquad - cuads(n) / 2
            ' This is the same mapping as xcero in Plotea_Ola: the profile is centred and 2π
            ' corresponds to one wave length. xc and Xc are the same variable.
            xc = x * 2 * ec / cuads(n)


            y = P * xc - C * Math.Sin(xc + Fase)
            ze = C * Math.Cos(xc + Fase)

            za = y
            delta = ze

            ' The first pass compares against the starting zeros rather than a previous sample.
            ' Two equal consecutive heights divide by zero and give an infinite m, which is then
            ' kept as the maximum.
            m = (za - zant) / (delta - DY)
            ' Compared with the largest slope so far, so the kept point is the one with the
            ' largest slope.
            If Math.Abs(m) > Math.Abs(mmax) Then
                mmax = m
                incd1 = xc
                incz2 = ze
            End If
        Next


        ' The two phases sit symmetrically around the chosen point, VWx/2 on each side.
        incc1 = incd1 - VWx / 2
        incc2 = incd1 + VWx / 2


        zinc1 = C * Math.Cos(incc1 + Fase)
        zinc2 = C * Math.Cos(incc2 + Fase)

        inca = Math.Abs(2 * (incz2 - zinc1))
        incb = Math.Abs(2 * (zinc2 - incz2))


        ' The result is stored in a class field for use outside this routine.
        az = Math.Abs(incb - inca)


    End Sub
    Private Sub Calstxt_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Calstxt.MouseDoubleClick
        flagbucle = 1

    End Sub

    Private Sub Calstxt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Calstxt.TextChanged

    End Sub
    Private Sub dtgv2_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgv2.CellClick

    End Sub

    Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.Click

    End Sub

    Private Sub Chart1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chart1.Click


    End Sub

    Private Sub Chart2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chart2.Click


    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Wlengthtxt.TextChanged

    End Sub

    Private Sub Wheighttxt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Wheighttxt.TextChanged

    End Sub

    Private Sub MenuStrip1_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)

    End Sub

    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub MenuStrip1_ItemClicked_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
    End Sub

    ''' <summary>
    ''' End stops the application at once, without raising the forms' closing events.
    ''' </summary>
    Private Sub QuitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuitToolStripMenuItem.Click
        End
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    ''' <summary>
    ''' Loads the ship: separator first, then folder, then the four CSV tables, then the initial
    ''' weights and condition.
    ''' </summary>
    Private Sub NewToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click


        Dim llave As String
        Form1.select_Sep()
        Form1.Buscar_carpeta()
        ' The folder is read back from PATHxtxt after Buscar_carpeta, so all four paths use
        ' whatever that box holds at this point.
        llave = PATHxtxt.Text
        Form1.LeerBonj(llave & "\Bonjean.csv")
        Form1.leer_Hydrost(llave & "\Hydrost.csv")
        Form1.leer_cross(llave & "\Cross curves.csv")
        Form1.Leer_PropWeights(llave & "\Weights.csv")
        Form1.pesos_inicial()
        Form1.condINIT()
        Calstxt.Text = "LOADED"
        Me.Text = "CARGO:   WORKING FOLDER:  " & llave

    End Sub

    Private Sub InputFilesFieldSeparatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub LengthToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub HeightToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub WaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WaveToolStripMenuItem.Click
        ' The wave window opens only when cargado is 1.
        If cargado = 1 Then
            Waves.Show()

        Else
            MsgBox("No Stability Computed")
        End If
    End Sub

    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        Options.Show()
    End Sub

    Private Sub Meshbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Meshbtn.Click
        Panel6.Show()
        ' Each size is max minus min, with Val turning blank text into 0. For example, Xmax 120
        ' and Xmin -5 give 125.
        Mlengthtxt.Text = (Val(Xmaxtxt.Text) - Val(Xmintxt.Text)).ToString
        Mbeamtxt.Text = (Val(Ymaxtxt.Text) - Val(Ymintxt.Text)).ToString
        Mheighttxt.Text = (Val(Zmaxtxt.Text) - Val(Zmintxt.Text)).ToString
    End Sub

    Private Sub Hidebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Hidebtn.Click
        Panel6.Hide()
    End Sub

    Private Sub Mheighttxt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mheighttxt.TextChanged

    End Sub


    Private Sub Label29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label29.Click

    End Sub

    Private Sub Particularsbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Particularsbtn.Click
        Dim llave As String
        llave = PATHxtxt.Text
        Process.Start("notepad.exe", llave & "\Design.txt")

    End Sub

    Private Sub MeshPropertiesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MeshPropertiesToolStripMenuItem.Click
        Panel6.Show()
        Mlengthtxt.Text = (Val(Xmaxtxt.Text) - Val(Xmintxt.Text)).ToString
        Mbeamtxt.Text = (Val(Ymaxtxt.Text) - Val(Ymintxt.Text)).ToString
        Mheighttxt.Text = (Val(Zmaxtxt.Text) - Val(Zmintxt.Text)).ToString
    End Sub

    Private Sub ShipsParticularsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShipsParticularsToolStripMenuItem.Click
        Dim llave As String
        llave = PATHxtxt.Text
        If llave = "" Then
            MsgBox("NO SHIP DATA LOADED")
        Else
            Process.Start("notepad.exe", llave & "\Design.txt")
        End If
    End Sub

    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click
    End Sub
    Private Sub HelpToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem1.Click
        ' Process.Start on a file path opens it with the program the system associates with PDF
        ' files.
        Dim mydocpath As String = IO.Path.GetDirectoryName(Windows.Forms.Application.ExecutablePath)
        Process.Start(mydocpath & "\readme.pdf")
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub AboutToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Dim mydocpath As String = IO.Path.GetDirectoryName(Windows.Forms.Application.ExecutablePath)
        Process.Start(mydocpath & "\About.pdf")
    End Sub

    ''' <summary>
    ''' Rows are appended to dtgv1, not replacing existing ones. A line with fewer than seven fields
    ''' leaves the missing cells empty.
    ''' </summary>
    Private Sub LoadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadToolStripMenuItem.Click
        Dim llave As String
        Dim filename As String
        Dim Separador As String
        llave = PATHxtxt.Text
        Separador = Options.Septxt.Text
        filename = llave & "\Cargo.csv"
        Dim parts(6) As String
        Dim objReader As System.IO.StreamReader
        Dim sLine As String
        Try
            objReader = System.IO.File.OpenText(filename)
        Catch
            MsgBox("Cargo file not found")
            Exit Sub
        End Try

        ' In VB a string compares equal to Nothing when empty, so a blank first line is also
        ' reported as an empty file.
        sLine = objReader.ReadLine
        parts = Split(sLine, Separador)
        If sLine = Nothing Then
            objReader.Close()
            MsgBox("Cargo file EMPTY")
            Exit Sub
        End If


        ' ReDim Preserve pads short rows to seven fields and also drops any fields beyond the
        ' seventh. A blank line ends the read just as end of file does.
        Do
            ReDim Preserve parts(6)
            dtgv1.Rows.Add(parts(0), parts(1), parts(2), parts(3), parts(4), parts(5), parts(6))
            sLine = objReader.ReadLine
            parts = Split(sLine, Separador)
        Loop Until sLine = Nothing
        objReader.Close()

    End Sub

    Private Sub TabulatedStabilityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabulatedStabilityToolStripMenuItem.Click

        ' Only the exact text "0" blocks this. The balance routines set "1".
        If Calculolbl.Text = "0" Then
            MsgBox("No calculation performed")
            Exit Sub
        End If
        TABLES.Show()
        tablaslbl.Text = "1"
        ' Both grids are cleared before draw_GZ and tabula_esfuerzos run, so rows from an earlier
        ' run do not remain.
        TABLES.Dtgv1.Rows.Clear()
        TABLES.dtgv2.Rows.Clear()
        Form1.draw_GZ()
        tabula_esfuerzos()
    End Sub

    Private Sub ExportTablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CsvToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TxtToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Writes dtgv1 to Cargo plus the extension in extensionlbl, overwriting any existing file, with
    ''' the separator from Options.
    ''' </summary>
    Sub guardar_carga()
        Dim Itemst, Weightst, Lcgst, TtGst, Lcg2st, KGst, Lcg1st As String
        Dim valor0, valor1 As Double
        Dim n, i As Integer
        Dim linea, Separador As String
        n = dtgv1.RowCount

        Dim llave As String
        llave = PATHxtxt.Text
        Separador = Options.Septxt.Text
        ' Load reads Cargo.csv, so a saved file is picked up by Load only when extensionlbl holds
        ' ".csv".
        Dim fichero As String = llave & "\Cargo" & extensionlbl.Text
        Dim sw As New System.IO.StreamWriter(fichero)

        For i = 0 To n - 1
            valor0 = Val(dtgv1(3, i).Value)
            valor1 = Val(dtgv1(4, i).Value)

            ' A row is written only when columns 3 and 4 differ after Val. Rows where both are
            ' empty or non-numeric compare 0 = 0 and are skipped.
            If valor0 <> valor1 Then


                Itemst = Convert.ToString(dtgv1(0, i).Value)
                Weightst = Convert.ToString(dtgv1(1, i).Value)
                Lcgst = Convert.ToString(dtgv1(2, i).Value)
                ' These two values are rewritten as numbers with the current culture's decimal
                ' mark. The other columns are copied as text.
                Lcg1st = valor0.ToString
                Lcg2st = valor1.ToString
                TtGst = Convert.ToString(dtgv1(5, i).Value)
                KGst = Convert.ToString(dtgv1(6, i).Value)
                ' The column order matches the order LoadToolStripMenuItem_Click reads back into
                ' dtgv1.
                linea = Itemst & Separador & Weightst & Separador & Lcgst & Separador & Lcg1st & Separador & Lcg2st & Separador & TtGst & Separador & KGst

                sw.WriteLine(linea)
            End If
        Next

        sw.Close()
    End Sub

End Class
