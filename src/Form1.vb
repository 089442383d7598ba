''' <summary>
''' Loads a ship's tables from a folder the user picks and computes loading and stability results,
''' passing values to the CARGO form. Button1_Click reads the separator from CARGO, asks for the
''' folder, then reads the Bonjean, hydrostatic, cross-curve and weights files in that order. The
''' weights step needs the stations and block centres that the Bonjean step leaves in cuads and
''' blkCG. Each weights cell is spread over the blocks between stations, each layer is rescaled to
''' its stated total, and the blocks are summed. Later calls interpolate tables through diff1 and
''' diff3, set by interpolar; stabilityKN fills KNC for draw_GZ, whose GZM feeds escora, escora_olas
''' and guardar_estabilidad.
''' </summary>
Public Class Form1
    Dim sep As String
    Dim newfile As String
    Dim selpath As String
    Dim flag As String
    ''' <summary>
    ''' Layer totals as read, indexed by field then layer: field 0 is the layer name and fields 1 to
    ''' 6 are fields 0 to 5 of the layer's T line. Only the last bound grows, which is all ReDim
    ''' Preserve allows.
    ''' </summary>
    Dim LAYRSp(6, 0) As String
    ''' <summary>
    ''' LAYRSp transposed by trasponer to layer then field; field 4 is the layer weight, divided by
    ''' 1000 wherever it is used, and fields 1 to 3 are its x, y and z.
    ''' </summary>
    Dim LAYRS(1, 1) As String
    Dim layer As String
    ''' <summary>
    ''' Station positions from the second line of the Bonjean file; the block searches in
    ''' Leer_PropWeights assume they ascend.
    ''' </summary>
    Dim cuads(1) As Double
    Dim bonj(1, 1) As Double
    ''' <summary>
    ''' Hydrostatic table, one row per line after the header; column 0 is shown as the draft range
    ''' and column 5 is the displacement that find_hydrost searches.
    ''' </summary>
    Dim hydrost(1, 1) As Double
    Dim hydrostC(1) As Double
    ''' <summary>
    ''' Cross curves: row 0 holds heel angles in degrees from column 1 on, and column 0 of the other
    ''' rows holds the displacement that stabilityKN searches.
    ''' </summary>
    Dim KN(1, 1) As Double
    Dim KNC(1) As Double
    
    Dim GZM(1) As Double
    Dim DYN(1) As Double
    Dim capasTot As Integer
    Dim bonX As Integer
    Dim bonY As Integer
    Dim hyX As Integer
    Dim hyY As Integer
    Dim KNx As Integer
    Dim KNy As Integer
    Dim LyrX As Integer
    Dim LyrY As Integer
    Dim ola(1) As Double
    ''' <summary>
    ''' Weight per layer (row) and block (column): block 0 lies before cuads(0), block j between
    ''' cuads(j-1) and cuads(j), and the last block after the final station.
    ''' </summary>
    Dim pesoblock(1, 1) As Double
    Dim pesosum(1) As Double
    Dim blkCG(1) As Double
    ''' <summary>
    ''' Written by interpolar and read straight afterwards by find_hydrost and stabilityKN.
    ''' </summary>
    Dim diff1 As Double
    Dim diff2 As Double
    Dim diff3 As Double
    Dim inicio As Integer
    Dim fin As Integer
    Dim PpG As Double
    Dim TTG As Double
    Dim KG As Double
    Dim desplaz As Double

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        CARGOBT.Visible = False
    End Sub
    Public Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click


        ' The separator must be set before any file is read, since every reader splits with sep.
        sep = CARGO.Septxt.Text

        
        ' Buscar_carpeta ends the program on cancel, so selpath is set whenever the readers run.
        Buscar_carpeta()
        LeerBonj(selpath & "\Bonjean.csv")
        leer_Hydrost(selpath & "\Hydrost.csv")
        leer_cross(selpath & "\Cross curves.csv")
        ' Must follow LeerBonj, because pesoblock is sized and cells are placed by cuads. Each
        ' reader shows a message and returns on an unopenable file, leaving its arrays as they
        ' were.
        Leer_PropWeights(selpath & "\Weights.csv")
       

    End Sub
    Public Sub select_Sep()
        sep = CARGO.Septxt.Text

    End Sub
    Public Sub Buscar_carpeta()

        fbd.Description = "Select the folder where your data files are stored"
        Dim res = fbd.ShowDialog()
        If res = Windows.Forms.DialogResult.Cancel Then
            ' End stops the whole application at once, without the usual form closing events.
            MsgBox("No Folder selected. Restart Application")

            End
        Else
            selpath = fbd.SelectedPath
            CARGO.PATHxtxt.Text = selpath
        End If
    End Sub
    ''' <summary>
    ''' Header field 0 is the number of data rows and field 1 the number of stations. The next line
    ''' holds the stations from field 1 on, and each later line one row: column 0, shown as the
    ''' Bonjean range, then one value per station.
    ''' </summary>
    Public Sub LeerBonj(ByVal newfile As String)
        TextBox1.Text = newfile
        Dim myString() As String
        Dim extEst As Integer
        Dim en As String
        Dim myString2() As String
        Dim ext As Integer

        Dim oneline As String
        Dim sr As System.IO.StreamReader
        Try
            sr = System.IO.File.OpenText(newfile)
        Catch ex As Exception
            MsgBox("Bonjean file not found")
            Exit Sub
        End Try
        oneline = sr.ReadLine

        CARGO.Bonjeantxt.Text = oneline

        myString = Split(oneline, sep)
        extEst = Val(myString(0))
        ext = Val(myString(1))
        bonY = extEst - 1
        bonX = ext
        Dim jj As Integer = 0
        Dim kk As Integer = -1

        ' Rows get ext+1 columns, so a data line with more than ext+1 fields overflows its row.
        ReDim bonj(extEst - 1, ext)
        CARGO.construye_Bonj(extEst - 1, ext)
        ReDim cuads(ext - 1)
        ReDim ola(ext)



        ' The test checks the previous line, so the end-of-file Nothing is still split once; kk
        ' then reaches extEst+1 and the guard skips it, as it skips any lines after the last row.
        While oneline IsNot Nothing
            oneline = sr.ReadLine
            CARGO.Bonjeantxt.Text = oneline
            myString2 = Split(oneline, sep)
            kk = kk + 1
            If kk <= extEst Then
                For Each en In myString2
                    ' kk = 0 is the station line: its field 0 is skipped and fields 1 to ext fill
                    ' cuads; the For Each repeats the same fill once per field.
                    If kk = 0 Then
                        For i As Integer = 0 To ext - 1
                            cuads(i) = Val(myString2(i + 1))
                        Next
                    Else
                        bonj(kk - 1, jj) = Val(en)
                        jj = jj + 1
                    End If
                Next

                jj = 0
            End If

        End While
        sr.Close()

        CARGO.Bonjmintxt.Text = bonj(0, 0).ToString
        CARGO.Bonjmaxtxt.Text = bonj(UBound(bonj), 0).ToString

        ' Block centres are station midpoints, and the two end blocks are extrapolated by the
        ' spacing of the nearest midpoints. With stations 0, 10, 20, 30, d is 4, blkCG(1) to
        ' blkCG(3) are 5, 15, 25, blkCG(0) is 5 − 10 = −5 and blkCG(4) is 25 + 10 = 35.
        Dim d As Integer = cuads.Length
        ReDim blkCG(d)
        For jj = 1 To cuads.Length - 1
            blkCG(jj) = (cuads(jj) + cuads(jj - 1)) / 2
        Next
        blkCG(0) = blkCG(1) - (blkCG(2) - blkCG(1))
        blkCG(d) = blkCG(d - 1) + (blkCG(d - 1) - blkCG(d - 2))


        For kk = 0 To extEst - 1
            For jj = 0 To ext
                ' Each value is handed to CARGO through Bonjeantxt, then copia_Bonjean is called
                ' with its indices and the table bounds.
                CARGO.Bonjeantxt.Text = bonj(kk, jj).ToString
                CARGO.copia_Bonjean(jj, kk, bonY, bonX)
            Next
        Next


        For jj = 0 To ext - 1
            CARGO.Seccionestxt.Text = cuads(jj).ToString
            CARGO.copia_Cuads(jj)
        Next


    End Sub
    ''' <summary>
    ''' Same header as the Bonjean file but no station line: extEst+1 rows of ext+1 columns are
    ''' stored from the first line after the header, and hyY and hyX keep the last row and column
    ''' indices.
    ''' </summary>
    Public Sub leer_Hydrost(ByVal newfile As String)
        TextBox2.Text = newfile
        Dim myString() As String
        Dim extEst As Integer
        Dim en As String
        Dim myString2() As String
        Dim ext As Integer

        Dim oneline As String
        Dim sr As System.IO.StreamReader
        Try
            sr = System.IO.File.OpenText(newfile)
        Catch ex As Exception
            MsgBox("Hydrost file not found")

            Exit Sub
        End Try
        oneline = sr.ReadLine

        myString = Split(oneline, sep)
        extEst = Val(myString(0))
        ext = Val(myString(1))
        hyY = extEst
        hyX = ext

        Dim jj As Integer = 0
        Dim kk As Integer = 0
        ReDim hydrost(extEst, ext)
        ReDim hydrostC(ext)

        While oneline IsNot Nothing
            oneline = sr.ReadLine
            myString2 = Split(oneline, sep)
            ' Rows past index extEst, including the final Nothing read, are dropped.
            If jj <= extEst Then

                For Each en In myString2
                    hydrost(jj, kk) = Val(en)
                    kk = kk + 1
                Next
                kk = 0
            End If

            jj = jj + 1

        End While

        sr.Close()
        CARGO.mindrafttxt.Text = hydrost(0, 0).ToString
        ' The first and last rows are shown as the range, which holds only if the rows ascend.
        CARGO.maxdrafttxt.Text = hydrost(UBound(hydrost), 0).ToString


        CARGO.Mdisplazmintxt.Text = hydrost(0, 5).ToString
        CARGO.Mdisplazmaxtxt.Text = hydrost(UBound(hydrost), 5).ToString

    End Sub
    ''' <summary>
    ''' Read like leer_Hydrost into KN; row 0 is the angle header, so the displacement range shown
    ''' starts at row 1.
    ''' </summary>
    Public Sub leer_cross(ByVal newfile As String)
        TextBox3.Text = newfile
        Dim myString() As String
        Dim extEst As Integer
        Dim en As String
        Dim myString2() As String
        Dim ext As Integer

        Dim oneline As String
        Dim sr As System.IO.StreamReader
        Try
            sr = System.IO.File.OpenText(newfile)
        Catch ex As Exception
            MsgBox("Cross Curves file not found")

            Exit Sub
        End Try
        oneline = sr.ReadLine

        myString = Split(oneline, sep)
        extEst = Val(myString(0))
        ext = Val(myString(1))
        KNy = extEst
        KNx = ext

        Dim jj As Integer = 0
        Dim kk As Integer = 0
        ReDim KN(extEst, ext)
        ReDim KNC(ext)

        While oneline IsNot Nothing
            oneline = sr.ReadLine
            myString2 = Split(oneline, sep)
            If jj <= extEst Then

                For Each en In myString2
                    KN(jj, kk) = Val(en)
                    kk = kk + 1
                Next
                kk = 0
            End If

            jj = jj + 1

        End While
        sr.Close()
        CARGO.Crossmintxt.Text = KN(1, 0).ToString
        CARGO.Crossmaxtxt.Text = KN(UBound(KN), 0).ToString


    End Sub
    ''' <summary>
    ''' Averages x, y and z over layers, weighted by each layer's field 4 divided by 1000, and keeps
    ''' the total weight in desplaz. Example: weights 2000 and 1000 with z 3 and 6 give KG = (2·3 +
    ''' 1·6)/3 = 4 and desplaz 3. A zero total weight divides by zero. LyrY comes from trasponer.
    ''' </summary>
    Public Sub pesos_inicial()
        Dim Xi, eta, zeta As Double
        Dim SUMdens_Xi As Double = 0
        Dim SUMdens_eta As Double = 0
        Dim SUMdens_zeta As Double = 0
        Dim dens As Double
        Dim SUMvol As Double = 0
        For k = 0 To LyrY

            dens = Val(LAYRS(k, 4)) / 1000 'Layer density entered in kg/m^3
            Xi = Val(LAYRS(k, 1))
            eta = Val(LAYRS(k, 2))
            zeta = Val(LAYRS(k, 3))
            SUMdens_Xi = SUMdens_Xi + dens * Xi
            SUMdens_eta = SUMdens_eta + dens * eta
            SUMdens_zeta = SUMdens_zeta + dens * zeta
            SUMvol = SUMvol + dens
        Next
        KG = SUMdens_zeta / SUMvol
        PpG = SUMdens_Xi / SUMvol
        TTG = SUMdens_eta / SUMvol
        desplaz = SUMvol
    End Sub
    ''' <summary>
    ''' Header field 0 is the layer count. The first line after it must be a ! line, since a cell
    ''' before any layer would index row −1. Every line is tested at field 6, so each needs at least
    ''' seven fields.
    ''' </summary>
    Public Sub Leer_PropWeights(ByVal newfile As String)
        Dim myString() As String
        Dim x As Integer
        Dim capa As Integer
        Dim layNom_actual As String
        ' TextBox2 is also set by leer_Hydrost; after Button1_Click it shows this file's path.
        TextBox2.Text = newfile
        capa = -1

        Dim oneline As String
        Dim sr As System.IO.StreamReader
        Try
            sr = System.IO.File.OpenText(newfile)
        Catch ex As Exception
            MsgBox("Longitudinal Weights distribution file not found" & vbCrLf & " INPUT LOADS FROM SHIPS GRID" & vbCrLf & "Keep on Working")

            Exit Sub
        End Try
        x = 0
        layNom_actual = ""
        Dim c As Integer = 1
        ' Ymax ends as the largest field 1 (y), and Zmin and Zmax as the smallest and largest
        ' field 2 (z). The seeds assume coordinates within ±1000.
        Dim Xmin As Double = 1000
        Dim Xmax As Double = -1000
        Dim Ymax As Double = -1000
        Dim Zmin As Double = 1000
        Dim Zmax As Double = -1000
        oneline = sr.ReadLine
        myString = Split(oneline, sep)
        ' One column per block, cuads.Length + 1, matching blkCG.
        ReDim pesoblock(Val(myString(0)) - 1, cuads.Length)
        oneline = sr.ReadLine
        myString = Split(oneline, sep)

        While oneline IsNot Nothing
            ' A line with T in field 6 holds the current layer's totals, and a line with ! in
            ' field 0 starts a new layer named in field 1. After either one, the next line is
            ' taken as a cell without rechecking, so a T line must be followed by a ! line, a
            ' cell or the end of the file, and a ! line by a cell.
            If myString(6) = "T" Then
                c = c - 1
                ' The T line must have exactly seven fields: field 6 is tested here, and
                ' leer_layers copies fields 0 to Length − 2 into LAYRSp's rows 1 to 6.
                leer_layers(layNom_actual, capa, myString)
                oneline = sr.ReadLine
                myString = Split(oneline, sep)
                If oneline Is Nothing Then Exit While
            End If

            If myString(0) = "!" Then
                ' c starts at 1, gains one per cell line and loses one per T or ! line, and is
                ' shown as the cell count.
                c = c - 1
                capa = capa + 1
                layNom_actual = myString(1)
                oneline = sr.ReadLine
                myString = Split(oneline, sep)
            End If


            Dim stat As Integer = 0


            Dim alpha_actual As Double = Val(myString(5))
            Dim alpha_siguiente As Double = Val(myString(4))
            ' Any constant divisor here cancels, since pesos_correction rescales each layer to its
            ' own total.
            Dim peso As Double = Val(myString(3)) / 500
            Dim aux As Double

            ' Ordered so alpha_actual is the smaller end; the extent checks below use the raw
            ' fields, so Xmin tracks field 5 and Xmax field 4.
            If alpha_actual > alpha_siguiente Then
                aux = alpha_siguiente
                alpha_siguiente = alpha_actual
                alpha_actual = aux
            End If

            If Val(myString(5)) < Xmin Then Xmin = Val(myString(5))
            If Val(myString(4)) > Xmax Then Xmax = Val(myString(4))

            If Val(myString(1)) > Ymax Then Ymax = Val(myString(1))
            If Val(myString(2)) < Zmin Then Zmin = Val(myString(2))

            If Val(myString(2)) > Zmax Then Zmax = Val(myString(2))

            Dim ind_pos1, ind_pos2 As Integer
            Dim alpha As Double


            ' Cells wholly before the first station go to block 0 and cells wholly after the last
            ' go to the final block.
            If alpha_siguiente < cuads(0) Then
                ind_pos2 = 0
                ind_pos2 = 0
                pesoblock(capa, 0) = pesoblock(capa, 0) + peso
                stat = 1
            End If
            If alpha_actual > cuads(cuads.Length - 1) Then
                ind_pos1 = cuads.Length
                ind_pos2 = cuads.Length
                pesoblock(capa, cuads.Length) = pesoblock(capa, cuads.Length) + peso
                stat = 1
            End If

            If stat = 0 Then
                ' ind_pos1 becomes the first station past the cell's start and ind_pos2 the last
                ' station before its end.
                For i = 0 To cuads.Length - 1
                    If cuads(i) > alpha_actual Then
                        ind_pos1 = i
                        Exit For
                    End If
                Next
                For i = cuads.Length - 1 To 0 Step -1
                    If cuads(i) < alpha_siguiente Then
                        ind_pos2 = i
                        Exit For
                    End If
                Next
                Dim existentes As Integer
                existentes = ind_pos2 - ind_pos1
                alpha = alpha_siguiente - alpha_actual
                ' Keeps a zero-length cell from dividing by zero.
                If alpha = 0 Then alpha = 1
                Dim inicio As Double
                Dim fin As Double
                inicio = cuads(ind_pos1) - alpha_actual
                fin = alpha_siguiente - cuads(ind_pos2)
                Dim peso_bloq_extremos As Double
                Dim peso_bloq_ext_sob As Double
                Dim peso_bloq_ext_sob_dist As Double
                ' The parts from the start to cuads(ind_pos1) and from cuads(ind_pos2) to the end
                ' get weight in proportion to length, and each whole block between an equal share
                ' of the rest. Stations 0, 10, 20, 30 and a cell from 5 to 25 of weight 20:
                ' ind_pos1 1, ind_pos2 2, end parts 5 and 5, block 2 gets 10. A negative count
                ' means both ends lie between the same two stations, and the whole weight goes to
                ' that block.
                Select Case existentes
                    Case Is < 0
                        peso_bloq_extremos = 0
                        peso_bloq_ext_sob = 0
                        peso_bloq_ext_sob_dist = peso


                    Case Is >= 1
                        peso_bloq_extremos = inicio * peso / alpha
                        peso_bloq_ext_sob = fin * peso / alpha
                        peso_bloq_ext_sob_dist = (peso - (peso_bloq_extremos + peso_bloq_ext_sob)) / existentes
                    Case 0
                        peso_bloq_extremos = inicio * peso / alpha
                        peso_bloq_ext_sob = fin * peso / alpha
                        peso_bloq_ext_sob_dist = 0
                End Select
                'Kontizando
                If ind_pos2 >= ind_pos1 Then
                    ' Whole blocks ind_pos1+1 to ind_pos2 get the equal share; in the negative
                    ' case ind_pos1 is the single block holding the cell.
                    For j = ind_pos1 + 1 To ind_pos2
                        pesoblock(capa, j) = pesoblock(capa, j) + peso_bloq_ext_sob_dist
                    Next
                Else
                    pesoblock(capa, ind_pos1) = pesoblock(capa, ind_pos1) + peso_bloq_ext_sob_dist
                End If

                pesoblock(capa, ind_pos1) = pesoblock(capa, ind_pos1) + peso_bloq_extremos
                ' The tail past ind_pos2 lands in block ind_pos2 + 1, the block that station
                ' closes.
                pesoblock(capa, ind_pos2 + 1) = pesoblock(capa, ind_pos2 + 1) + peso_bloq_ext_sob
            End If





            oneline = sr.ReadLine
            myString = Split(oneline, sep)
            x = x + 1
            c = c + 1
        End While
            sr.Close()
            CARGO.NumLayertxt.Text = (capa + 1).ToString
            CARGO.Numceldatxt.Text = c.ToString

            CARGO.Xmintxt.Text = Xmin.ToString
            CARGO.Xmaxtxt.Text = Xmax.ToString
            ' Ymin is shown as minus Ymax; no minimum of field 1 is kept.
            CARGO.Ymintxt.Text = (-Ymax).ToString
            CARGO.Ymaxtxt.Text = Ymax.ToString
            CARGO.Zmintxt.Text = Zmin.ToString
            CARGO.Zmaxtxt.Text = Zmax.ToString

        ' Order matters: trasponer fills LAYRS, whose layer totals pesos_correction needs before
        ' Totalizar_peso sums the blocks.
        trasponer(LAYRSp)
        'LAYRS transpuestar la matriz leida para facilitar las sumatorias

        pesos_correction()
        Totalizar_peso()

    End Sub
    ''' <summary>
    ''' Scales each pesoblock row so it sums to that layer's field 4 divided by 1000. Row i matches
    ''' LAYRS row i because both are indexed by capa in the order of the ! lines. A layer whose
    ''' blocks sum to 0 gets an infinite or NaN factor.
    ''' </summary>
    Public Sub pesos_correction()



        Dim factor As Double
        Dim SUMageno As Double
        For i = 0 To UBound(pesoblock, 1)
            For j = 0 To UBound(pesoblock, 2)
                SUMageno = SUMageno + pesoblock(i, j)
            Next
            factor = Val(LAYRS(i, 4)) / (1000 * SUMageno)
            For j = 0 To UBound(pesoblock, 2)
                pesoblock(i, j) = pesoblock(i, j) * factor
            Next
            SUMageno = 0
        Next
    End Sub
    ''' <summary>
    ''' Sums pesoblock down its layers into pesosum per block, passes each block's weight and centre
    ''' to CARGO through text boxes before Copia_pesosum, and shows the grand total. blkCG has the
    ''' same length, so LeerBonj must have run.
    ''' </summary>
    Public Sub Totalizar_peso()
        Dim peso_total As Double
        Dim cols As Integer
        cols = UBound(pesoblock, 2)

        ReDim pesosum(cols)


        peso_total = 0
        For v = 0 To UBound(pesoblock, 1)
            For r = 0 To UBound(pesoblock, 2)
                pesosum(r) = pesosum(r) + pesoblock(v, r)
            Next
        Next
        CARGO.construye_pesosum(cols)
        For r = 0 To UBound(pesosum)
            peso_total = peso_total + pesosum(r)
            CARGO.PesoProptxt.Text = pesosum(r).ToString
            CARGO.BlockCGtxt.Text = blkCG(r).ToString
            CARGO.Copia_pesosum(r)
        Next
        CARGO.MWeighttxt.Text = peso_total.ToString
    End Sub

    Public Sub leer_layers(ByVal nombre As String, ByVal capas As Integer, ByVal cadena() As String)
        ' Only the last bound can change under ReDim Preserve, which is why LAYRSp is indexed by
        ' field first.
        ReDim Preserve LAYRSp(6, capas)

        LAYRSp(0, capas) = nombre
        For i = 1 To cadena.Length - 1
            LAYRSp(i, capas) = cadena(i - 1)
        Next
    End Sub
    ''' <summary>
    ''' Matriz supplies only the bounds; values are copied from the LAYRSp field into LAYRS with
    ''' indices swapped, and LyrY becomes the last layer index used by pesos_inicial.
    ''' </summary>
    Public Sub trasponer(ByVal Matriz(,) As String)
        Dim dim3 As Integer
        Dim i As Integer
        Dim j As Integer
        dim3 = UBound(Matriz, 2)
        j = UBound(Matriz, 1)
        ReDim LAYRS(dim3, j)
        LyrY = dim3
        For i = 0 To j
            For c = 0 To dim3
                LAYRS(c, i) = LAYRSp(i, c)
            Next
        Next

    End Sub
    ''' <summary>
    ''' Checks the target against column 5 of the first and last rows, then interpolates every
    ''' column linearly between the bracketing rows into hydrostC and row 0 of CARGO.dtgv2. Example:
    ''' rows at 1000 and 1200 and a target of 1050 give diff1 50 and diff3 200, so each column takes
    ''' the lower row plus a quarter of the difference.
    ''' </summary>
    Public Sub find_hydrost(ByVal desplazm As Double)
        Dim maxDisp, minDisp As Double
        maxDisp = hydrost(hyY, 5)
        minDisp = hydrost(0, 5)
        ' Out of range, only the message is shown and hydrostC keeps its earlier values.
        If desplazm > maxDisp Then
            MsgBox("OVERLOAD")
            Exit Sub
        ElseIf desplazm < minDisp Then
            MsgBox("NO SUCH DISPLACEMENT") : Exit Sub
        End If
        CARGO.Maxdisptxt.Text = maxDisp.ToString
        CARGO.Avltxt.Text = (maxDisp - desplazm).ToString
        Dim ld, ll As Double
        Dim sup, inf As Double
        Dim filaInf, filaSup As Integer
        inf = minDisp
        sup = maxDisp
        filaSup = hyY
        ' Rows must be in ascending displacement: filaInf ends as the last row below the target and
        ' filaSup as the first row above it. A target equal to a table entry is bracketed by its
        ' neighbours; at the minimum diff1 is 0 and row 0 is returned, at the maximum the last row.
        For r = 0 To hyY
            If hydrost(r, 5) < desplazm Then
                inf = hydrost(r, 5)
                filaInf = r
            End If
        Next
        For v = hyY To 0 Step -1
            If hydrost(v, 5) > desplazm Then
                sup = hydrost(v, 5)
                filaSup = v
            End If
        Next
        ' Leaves diff1 = target − inf and diff3 = sup − inf for the loop below.
        interpolar(desplazm, inf, sup)

        Dim cols As Integer = hyX
        For i = 0 To cols
            ld = (hydrost(filaSup, i) - hydrost(filaInf, i)) / diff3
            ll = ld * diff1
            hydrostC(i) = hydrost(filaInf, i) + ll
            CARGO.dtgv2(i, 0).Value = hydrostC(i)
        Next
    End Sub
    Public Sub presenta_desplazamientos()
        ' The margin is negative when disptxt exceeds the table's last displacement.
        CARGO.Maxdisptxt.Text = hydrost(UBound(hydrost), 5).ToString
        CARGO.Avltxt.Text = (hydrost(UBound(hydrost), 5) - Val(CARGO.disptxt.Text)).ToString
    End Sub

    ''' <summary>
    ''' The parameter hides the desplaz field. Unlike find_hydrost there is no range check, and inf
    ''' and sup start at 0. A displacement equal to a row's is taken from that row.
    ''' </summary>
    Public Sub stabilityKN(ByVal desplaz As Double)
        Dim ld, ll As Double
        Dim sup, inf As Double
        Dim filaInf, filaSup As Integer
        Dim i As Integer
        ' Row 0 is the angle header, yet its column 0 is compared like the others.
        For r = 0 To KNy
            If KN(r, 0) < desplaz Then
                inf = KN(r, 0)
                filaInf = r
            End If
        Next
        For v = KNy To 0 Step -1
            If KN(v, 0) >= desplaz Then
                sup = KN(v, 0)
                filaSup = v
            End If
        Next
        interpolar(desplaz, inf, sup)

        ' Column 0 interpolates the displacement column itself; columns 1 to KNx give KN at each
        ' angle for draw_GZ.
        For i = 0 To KNx
            ld = (KN(filaSup, i) - KN(filaInf, i)) / diff3
            ll = ld * diff1
            KNC(i) = KN(filaInf, i) + ll

        Next

    End Sub
    ''' <summary>
    ''' Lists each layer in CARGO.dtgv1: name, field 4 divided by 1000, and x, y, z in columns 2, 5
    ''' and 6; columns 3 and 4 are not filled here. The last row is then selected.
    ''' </summary>
    Public Sub condINIT()
        Dim dens As Double
        CARGO.dtgv1.Rows.Clear()

        CARGO.dtgv1.Rows.Add(UBound(LAYRS, 1) + 1)
        For i As Integer = 0 To UBound(LAYRS, 1)
            dens = Val(LAYRS(i, 4)) / 1000  'Layer density entered in kg/m^3
            CARGO.dtgv1(0, i).Value = LAYRS(i, 0)
            CARGO.dtgv1(1, i).Value = dens
            CARGO.dtgv1(2, i).Value = Val(LAYRS(i, 1))
            CARGO.dtgv1(5, i).Value = Val(LAYRS(i, 2))
            CARGO.dtgv1(6, i).Value = Val(LAYRS(i, 3))
        Next
        CARGO.dtgv1.CurrentCell = CARGO.dtgv1(0, CARGO.dtgv1.RowCount - 1)

    End Sub

    ''' <summary>
    ''' GZ at each cross-curve angle is KN − KG·sinθ − t·cosθ, with KG from KGtxt and t from TTGtxt.
    ''' Example: KN 1.2 at 30°, KG 2 and t 0 give 1.2 − 1 = 0.2. stabilityKN must have filled KNC
    ''' first.
    ''' </summary>
    Public Sub draw_GZ()
        Dim sumdist As Double = 0
        Dim c As Integer = 0
        ReDim GZM(KNx)
        ReDim DYN(KNx)
        Dim sumDYN As Double = 0
        Dim dsumdist, y As Double
        Dim maximo As Double = 0
        Dim ordenada, angulo, dy As Double
        CARGO.Chart1.Series("GZ").Points.Clear()
        CARGO.Chart1.Series("DN").Points.Clear()
        Dim dteta As Double
        Dim Pp As Double = Val(CARGO.KGtxt.Text)
        Dim teta As Double
        Dim kgTrans As Double = Val(TTGtxt.Text)


        For i = 1 To KNx

            angulo = KN(0, i)
            teta = angulo * Math.PI / 180

            y = KNC(i) - (Pp * Math.Sin(teta)) - (kgTrans * Math.Cos(teta))
            GZM(i) = y
            If i = 1 Then CARGO.Chart1.ChartAreas(0).AxisY.Minimum = y
            ' maximo starts at 0, so if no GZ is positive the reported maximum and its angle stay
            ' 0.
            If y > maximo Then
                maximo = y
                ordenada = KN(0, i)
            End If
            CARGO.Chart1.Series("GZ").Points.AddXY(angulo, y)
        Next
        GZM(0) = 0
        ' One step for the whole integration, taken from the first two angles, so the angles are
        ' assumed evenly spaced.
        dteta = Math.PI * (KN(0, 2) - KN(0, 1)) / 180
        DYN(0) = 0
        For i = 1 To KNx
            ' c counts GZ values at or below 0; area is summed until the second one, after which
            ' DYN is 0. A non-positive GZ at the first angle uses up one of the two.
            If GZM(i) <= 0 Then
                c = c + 1


            End If
            If c < 2 Then
                ' Trapezoid rule; GZM(0) = 0 makes the first strip start from zero. Example: 10°
                ' steps (0.1745 rad) and GZ 0 then 0.2 add 0.5·0.1745·0.2 ≈ 0.0175.
                dsumdist = 0.5 * dteta * (GZM(i - 1) + GZM(i))
                sumdist = sumdist + dsumdist
                angulo = KN(0, i)
                DYN(i) = sumdist
                CARGO.Chart1.Series("DN").Points.AddXY(angulo, sumdist)
                If CARGO.tablaslbl.Text = "1" Then TABLES.Dtgv1.Rows.Add(angulo, GZM(i), sumdist)
                If sumdist > sumDYN Then
                    sumDYN = sumdist
                    dy = KN(0, i)
                End If
            Else

                DYN(i) = 0


            End If
        Next
        If CARGO.tablaslbl.Text = "1" Then
            TABLES.Gzmaxlbl.Text = Format(maximo, "0.00")
            TABLES.Gzanglelbl.Text = ordenada.ToString
            TABLES.Dynmaxlbl.Text = Format(sumDYN, "0.00")
            TABLES.Dynanglelbl.Text = dy.ToString
        End If

    End Sub
    ''' <summary>
    ''' Heel where GZ first changes sign, by linear interpolation between the two angles around it.
    ''' Example: GZ −0.05 at 10° and 0.15 at 20° give a slope of 0.02 per degree, cruce 7.5 and a
    ''' heel of 12.5°. Math.Sign gives 0 for an exact zero, so a zero GZ also counts as a change.
    ''' With no change, dg and dgp stay 0 and the result is 0 or NaN.
    ''' </summary>
    Public Sub escora()
        Dim g, gp, gant, dg, dgp, cruce As Double
        Dim angulo_escora As Double
        For i As Integer = 2 To KNx
            gant = GZM(i)
            g = GZM(i - 1)
            If Math.Sign(g) <> Math.Sign(gant) Then
                dg = KN(0, i)
                dgp = KN(0, i - 1)
                Exit For
            End If

        Next
        gp = (gant - g) / (dg - dgp)
        cruce = gant / gp
        angulo_escora = dg - cruce
        CARGO.Heeltxt.Text = angulo_escora.ToString
    End Sub
    ''' <summary>
    ''' Finds the first pair of angles where displacement times GZ rises through the moment in
    ''' GZMtxt, interpolates the crossing and adds the heel from Heeltxt, so escora must run first.
    ''' Example: displacement 1000, GZ 0.1 at 20° and 0.2 at 30°, moment 150: slope 10 per degree, m
    ''' 5, crossing at 25°, and with a 12.5° heel the result is 37.5. Both comparisons are strict,
    ''' so a moment equal to mr at a listed angle is not taken.
    ''' </summary>
    Public Sub escora_olas()
        Dim mpant, mp, m, mpp, dpp, dp As Double

        Dim mr As Double = Val(CARGO.GZMtxt.Text)
        Dim dr As Double
        For i As Integer = 2 To KNx
            ' The righting moment is taken with the loaded displacement that Compute shows, not
            ' the desplaz field, which pesos_inicial sets to the lightship weight.
            mpant = Val(CARGO.disptxt.Text) * GZM(i)
            mp = Val(CARGO.disptxt.Text) * GZM(i - 1)
            If mp < mr And mpant > mr Then
                dpp = KN(0, i)
                dp = KN(0, i - 1)
                Exit For
            End If

        Next
        mpp = (mpant - mp) / (dpp - dp)
        m = (mpant - mr) / mpp
        dr = Val(CARGO.Heeltxt.Text) + (dpp - m)
        CARGO.DYNtxt.Text = dr
    End Sub
    ''' <summary>
    ''' a is the target, b the lower bracket and c the upper; equal brackets make diff3 0, and the
    ''' callers divide by it.
    ''' </summary>
    Public Sub interpolar(ByVal a As Double, ByVal b As Double, ByVal c As Double)
        diff1 = a - b
        diff2 = a - c
        diff3 = c - b
    End Sub

    ''' <summary>
    ''' Needs Leer_PropWeights to have filled LAYRS; computes the centroid and weight of the layers,
    ''' lists them in CARGO and hides this form.
    ''' </summary>
    Private Sub CARGOBT_Click(sender As Object, e As EventArgs) Handles CARGOBT.Click
        pesos_inicial()
        condINIT()
        Me.Hide()
        CARGO.Calstxt.Text = "LOADED"
    End Sub
    ''' <summary>
    ''' Writes one line per angle index from 1 to UBound(DYN), holding angle, GZ and area joined by
    ''' sep, to OUT_Stability plus the extension in extensionlbl inside the data folder.
    ''' StreamWriter replaces any existing file. A Calculolbl of "0" stops it before a file is
    ''' opened.
    ''' </summary>
    Public Sub guardar_estabilidad()
        If CARGO.Calculolbl.Text = "0" Then
            MsgBox("No calculation done" & vbCrLf & "NOTHING TO SAVE") : Exit Sub
        End If
        Dim Archivo As String = selpath & "\OUT_Stability" & CARGO.extensionlbl.Text
        Dim writer As System.IO.StreamWriter = New System.IO.StreamWriter(Archivo)
        Dim n As Integer
        n = UBound(DYN)
        Dim v1, v2, v3, renglon As String
        For i As Integer = 1 To n
            v1 = KN(0, i).ToString
            v2 = GZM(i).ToString
            v3 = DYN(i).ToString
            renglon = v1 & sep & v2 & sep & v3
            writer.WriteLine(renglon)
        Next

        writer.Close()
    End Sub
    Private Sub FolderBrowserDialog1_HelpRequest(sender As Object, e As EventArgs) Handles fbd.HelpRequest
  
    End Sub

   
End Class
