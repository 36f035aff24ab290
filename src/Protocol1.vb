' Fits four scale factors of an enzyme reaction model to a reference curve by pattern search,
' plotting progress as it goes. Start reads the form into the Model, simulates the reference
' product curve with every factor at 1, then for each repeat draws random starting factors and
' runs PatternSearch. It averages the factors and errors of runs whose step shrank below the
' critical size. PatternSearch and EXPLORE move the base point BP and trial point NP kept in form
' fields, and every trial goes through givenEquation, which re-simulates the model into the shared
' DM array and leaves its error in MSE. DefineGraph must run before any plotting routine, and
' Start does this on its first click.
Imports System.Math

Public Class Protocol1
    Inherits System.Windows.Forms.Form
    Public graphtimeCourse As Graph2018
    Public graphBP1, graphBP2, graphBP3, graphBP4 As Graph2018
    Public graphRelation As Graph2018
    Public graphStep As Graph2018
    Public graphMSE As Graph2018
    ''' <summary>
    ''' Axis ranges: set 1 is the time course (seconds, product fraction), set 2 the scale-factor
    ''' axis around 1, set 3 the evaluation count and log10 error, and Y4 the log10 step size.
    ''' </summary>
    Public minX1 As Double = 0.0, maxX1 As Double = 0.4, intervalX1 As Double = 0.05
    Public minY1 As Double = 0.0, maxY1 As Double = 1.0, intervalY1 As Double = 0.1
    Public minX2 As Double = 0.8, maxX2 As Double = 1.201, intervalX2 As Double = 0.05
    Public minY2 As Double = 0.0, maxY2 As Double = 1.0, intervalY2 As Double = 0.1
    Public minX3 As Double = 0.0, maxX3 As Double = 10000.1, intervalX3 As Double = 2000.0
    Public minY3 As Double = -7, maxY3 As Double = -3.0, intervalY3 As Double = 1.0
    Public minY4 As Double = -7, maxY4 As Double = 0.0, intervalY4 As Double = 0.5
    Public ER As New Model
    ''' <summary>
    ''' BP is the current base point and NP the trial point of the search, indexed 1 to NumPara;
    ''' each entry multiplies one standard model parameter.
    ''' </summary>
    Public BP(6), NP(6) As Double, Stp, initialStp, RedFct, CrtStp As Double
    Public Advance(6) As Double, oldBP(6), oldNP(6) As Double, sumBP(6), meanBP(6), meanMIN As Double
    Public sfalpha As Double = 1.0, sfbeta As Double = 1.0, sfgamma As Double = 1.0, sfnH As Double = 1.0
    Public Rtime As Double, nData As Long, Eval As Double = 0, EvalMax As Double = 1000.0, PAT, MIN, MSE, oldMSE, Difference, miniStp, FAILs, MinSto, HOME, timems, Yvalue As Double
    Public FirstDefinition As Boolean = True, Repeat As Long = 0, maxRepeat As Single = 1, countStuck As Integer = 0, countSumBP As Integer = 0, sumMIN As Double = 0, countSumgMIN As Double, sumgMIN As Double = 0
    Public scf1 As Double = 3.0, originalScf As Double, gRND As New Random(), valueRND As Double, CountR2 As Double = 0
    Private scf2 As Double = 0.02, limitBP As Double = 0.001, OldMin As Double = 0.0, D_sleep As Double = 50.0, valueY, leastMIN, oldvalueY As Double
    ''' <summary>
    ''' EPS is the smallest advance still worth another pattern move and is set to CrtStp each
    ''' round; Precision is how much worse than MIN an exploratory move may be and still be kept.
    ''' </summary>
    Dim EPS As Double = 1.0E+37, MSEp, MSEn As Double, Precision As Double = 0.000000000001
    Private countJ As Integer
    Dim sfamp As Double = 1.0
    ''' <summary>
    ''' givenEquation replaces a negative trial factor with this value, so no scale factor passed to
    ''' the model is negative.
    ''' </summary>
    Dim minimumNP As Double = 0.0000001
    Dim sumMSE As Double, countMSE As Double = 0
    Public leftBound As Long, rightBound As Long, ADR As Long
    Public NumPara As Integer = 4
    ''' <summary>
    ''' Row 0 of DM, Target and Mout holds time (ms in DM, seconds in Target and Mout) and row 1 the
    ''' product fraction; columns end at 200000, so maxX1 * 1000 / dt must stay below that.
    ''' </summary>
    Public oldBP1, oldBP2 As Double, dt As Double = 0.01, DM(1, 200000), Target(1, 200000), Mout(1, 200000) As Double
    Public DataPoints As Long
    Dim Npoints As Double, sumX, sumY, sumX2, sumXY, detor As Double

    Public Sub cbStart_Click(sender As Object, e As EventArgs) Handles cbStart.Click
        TextBox4.Text = Reflection.Assembly.GetExecutingAssembly().Location
        ' Text that is not a number is reported here, and Start stays for the next try.
        Try
            ReadForm()
        Catch ex As InvalidCastException
            TextBox4.Text = ex.Message
            Exit Sub
        End Try
        cbStart.Visible = False

        ' Graphs are created only once and later clicks reuse them; Button1 relies on
        ' FirstDefinition for the same reason.
        If FirstDefinition = True Then
            DefineGraph()
            ClearGraph()
            cbStart.Visible = False
            FirstDefinition = False
        End If

        DrawAxses()

        ' The reference curve uses every scale factor at 1, because ReadForm has just set sf_A to
        ' sf_nH to 1.
        Call simulateExpData(dt)
        For a = 1 To DataPoints
            ' Dividing the ms time by 1000 puts Target on the seconds axis. Column 0 is not copied
            ' here or in givenEquation, so both Target and Mout keep 0 there.
            Target(0, a) = DM(0, a) / 1000
            Target(1, a) = DM(1, a)
            graphtimeCourse.PlotPoint(Target(0, a), Target(1, a), Color.Red, 1, 1)
            ' Blue is 1 minus the product fraction.
            graphtimeCourse.PlotPoint(Target(0, a), 1.0 - Target(1, a), Color.Blue, 1, 1)
            My.Application.DoEvents()
        Next a

        Call ClearGraph()
        Call DrawAxses()
        countStuck = 0
        txtStuck.Text = Format$(countStuck, "#0")
        oldBP1 = minX2
        oldBP2 = maxY2
        nData = DataPoints

        ' The averages cover all repeats of this click, so the sums are cleared once, before the
        ' loop.
        For i = 1 To NumPara
            sumBP(i) = 0
        Next i
        countSumBP = 0
        sumgMIN = 0
        countSumgMIN = 0

        Repeat = 0
        Do
            Call PreparePatternSearch()
            graphStep.Clear()
            graphMSE.Clear()
            graphStep.DrawAxis(intervalX3, intervalY3, " ", 10, "#0.#####")
            graphStep.PlotLine(minX3, Log10(CrtStp), maxX3, Log10(CrtStp), Color.Violet, 1)
            graphMSE.DrawAxis(intervalX3, intervalY3, " ", 10, "#0.#####")
            '
            ' Scf1 changes the pattern search explore range.
            '
            Dim line As Double = minX2 * ((ER.std_beta + ER.std_gamma) / ER.std_beta) - ER.std_gamma / ER.std_beta
            Dim line2 As Double = maxX2 * ((ER.std_beta + ER.std_gamma) / ER.std_beta) - ER.std_gamma / ER.std_beta
            ' The line y = x(beta+gamma)/beta - gamma/beta passes through (1, 1), because at x = 1
            ' it gives (beta+gamma)/beta - gamma/beta = 1; the final BP(1), BP(2) pair of each
            ' repeat is plotted against it.
            graphRelation.PlotLine(minX2, line, maxX2, line2, Color.Red, 1)


            ' leastMIN starts at 10 so the first error found is below it; PlotExit_BPMSE plots
            ' log10 of whatever PatternSearch leaves here.
            leastMIN = 10
            CountR2 = 0
            txtR2.Text = "0"

            oldBP1 = minX2 : oldBP2 = maxX2

            Call PatternSearch()
            Call PlotExit_BPMSE()


            ' PatternSearch stops shrinking once |Stp| <= CrtStp; with Stp 0.01 and RedFct 0.25
            ' that takes seven reductions (0.01 x 0.25^7 is about 6.1e-7). A run cut off by the
            ' evaluation limit counts as stuck unless its step had already fallen below CrtStp.
            If Math.Abs(Stp) < CrtStp Then
                ' we count numbers of success for path patterm and then summarizing them
                For i = 1 To NumPara
                    sumBP(i) += BP(i)
                Next i
                countSumBP += 1
                sumgMIN += MIN
                countSumgMIN += 1


                ' we show the scf and corresponding MIN values
                txtPara1.Text = Format$(sumBP(1) / countSumBP, "0.####0")
                txtPara2.Text = Format$(sumBP(2) / countSumBP, "0.####0")
                txtPara3.Text = Format$(sumBP(3) / countSumBP, "0.####0")
                txtPara4.Text = Format$(sumBP(4) / countSumBP, "0.####0")
                valueY = Log10(sumgMIN / countSumgMIN) : txtgMIN.Text = Format$(valueY, "#0.#####0") ' record average as MIN


            Else
                ' if we have a stuck search
                ' we count how often we have a stuck search and show it on the screen
                countStuck += 1 : txtStuck.Text = Format$(countStuck, "#0")

            End If

            graphRelation.PlotPoint(BP(1), BP(2), Color.Black, 3, 3) ' the rectangle where final BP values are plotted

            My.Application.DoEvents()


            Repeat += 1
        Loop While Repeat < maxRepeat

        ' valueY is the log10 average error if the last repeat succeeded, otherwise the log10 of
        ' leastMIN left by PlotExit_BPMSE.
        graphBP1.PlotLine(minX2, valueY, maxX2, valueY, Color.Red, 1)
        graphBP2.PlotLine(minX2, valueY, maxX2, valueY, Color.Red, 1)
        graphBP3.PlotLine(minX2, valueY, maxX2, valueY, Color.Red, 1)

        My.Application.DoEvents()
        cbStart.Visible = True

    End Sub



    ''' <summary>
    ''' Resets the search state for one repeat: random base point, matching trial point, evaluation
    ''' count zero, and the start, critical and reduction step sizes.
    ''' </summary>
    Sub PreparePatternSearch()
        initialStp = 0.01

        For ii = 1 To NumPara ' choice of Paramaters randomly
            valueRND = gRND.NextDouble()
            ' Each factor is drawn uniformly in 1 ± scf1/2, scf1 being the field's value. With scf1 = 0.2
            ' that is 0.9 to 1.1, before the clamp below.
            BP(ii) = 1 + (valueRND - 0.5) * scf1
            ' With the default scf1 of 3 the range is -0.5 to 2.5, so a draw of 0.1 gives 1 - 1.2
            ' = -0.2, which is raised to 0.01.
            If BP(ii) < initialStp Then BP(ii) = initialStp

            oldBP(ii) = BP(ii)
        Next ii

        txtintalpha.Text = Format$(ER.std_alpha * BP(1), "#0.#######0")
        txtintbeta.Text = Format$(ER.std_beta * BP(2), "#0.#######0")
        txtintgamma.Text = Format$(ER.std_gamma * BP(3), "#0.#######0")
        txtintnH.Text = Format$(ER.std_nH * BP(4), "#0.#######0")

        ' 3.0 is where the first segment on each BP graph starts, above the graphs' top of -3.
        oldvalueY = 3.0
        Eval = 0
        For ii = 1 To NumPara
            NP(ii) = BP(ii)
        Next ii
        Stp = initialStp
        CrtStp = 0.000001
        RedFct = 0.25
    End Sub

    Public Sub DefineGraph()
        Me.graphtimeCourse = New Graph2018(pbtimeC, minX1, maxX1, minY1, maxY1)
        Me.graphBP1 = New Graph2018(pbBP1, minX2, maxX2, minY3, maxY3)
        Me.graphBP2 = New Graph2018(pbBP2, minX2, maxX2, minY3, maxY3)
        Me.graphBP3 = New Graph2018(pbBP3, minX2, maxX2, minY3, maxY3)
        Me.graphBP4 = New Graph2018(pbBP4, minX2, maxX2, minY3, maxY3)
        Me.graphStep = New Graph2018(pbStep, minX3, maxX3, minY4, maxY4)
        Me.graphMSE = New Graph2018(pbMSE, minX3, maxX3, minY3, maxY3)
        ' graphRelation uses the scale-factor range on both axes.
        Me.graphRelation = New Graph2018(pbRelation, minX2, maxX2, minX2, maxX2)
    End Sub

    Private Sub ClearGraph()
        graphtimeCourse.Clear()
        graphBP1.Clear()
        graphBP2.Clear()
        graphBP3.Clear()
        graphBP4.Clear()
        graphStep.Clear()
        graphMSE.Clear()
    End Sub

    Private Sub DrawAxses()
        graphtimeCourse.DrawAxis(intervalX1, intervalY1, "", 10, "#0.#####")
        graphBP1.DrawAxis(intervalX2, intervalY3, " ", 10, "#0.#####")
        graphBP2.DrawAxis(intervalX2, intervalY3, " ", 10, "#0.#####")
        graphBP3.DrawAxis(intervalX2, intervalY3, " ", 10, "#0.#####")
        graphBP4.DrawAxis(intervalX2, intervalY3, " ", 10, "#0.#####")
        ' The vertical line at x = 1 marks the factor value used to make the reference curve.
        graphBP1.PlotLine(1.0, minY3, 1.0, maxY3, Color.Black, 1)
        graphBP2.PlotLine(1.0, minY3, 1.0, maxY3, Color.Black, 1)
        graphBP3.PlotLine(1.0, minY3, 1.0, maxY3, Color.Black, 1)
        graphBP4.PlotLine(1.0, minY3, 1.0, maxY3, Color.Black, 1)
        graphRelation.DrawAxis(intervalX2, intervalY2, " ", 10, "#0.#####")
        graphStep.DrawAxis(intervalX3, intervalY3, " ", 10, "#0.#####")
        graphMSE.DrawAxis(intervalX3, intervalY3, " ", 10, "#0.#####")
    End Sub

    ''' <summary>
    ''' Puts the model in its start state (free enzyme equal to total, no complex or product) with
    ''' all scale factors 1, and Start relies on this before it simulates the reference.
    ''' </summary>
    Private Sub ReadForm()
        maxRepeat = CSng(txtmaxRepeat.Text)
        ER.Etot = CDbl(txtEtot.Text)
        ER.InitialSbs = CDbl(txtSubstrate.Text)
        ER.Ezm = ER.Etot
        ER.Sbs = ER.InitialSbs
        ER.ESc = 0
        ER.Prd = 0
        ER.std_alpha = CDbl(txtstdA.Text)
        ER.std_beta = CDbl(txtstdB.Text)
        ER.std_gamma = CDbl(txtstdG.Text)
        ER.std_nH = CDbl(txtstdnH.Text)
        ER.sf_A = 1.0
        ER.sf_B = 1.0
        ER.sf_G = 1.0
        ER.sf_nH = 1.0
        ER.alpha = ER.std_alpha * ER.sf_A
        ER.beta = ER.std_beta * ER.sf_B
        ER.gamma = ER.std_gamma * ER.sf_G
        ER.nH = ER.std_nH * ER.sf_nH
        scf1 = CDbl(txtscf.Text)
        ' Bounds are in ms; givenEquation divides them by dt to get sample indexes and by 1000 to
        ' place them on the plot.
        leftBound = CLng(CDbl(txtLlimit.Text))
        rightBound = CLng(CDbl(txtRlimit.Text))
    End Sub

    ''' <summary>
    ''' Steps the model by dt ms and records time and product/InitialSbs from index 0 until the time
    ''' reaches maxX1 seconds. The model steps before the first record, so DM(.,0) is the state
    ''' after one step but stamped 0. With dt 0.01 and maxX1 0.4 this gives about 40000 samples, and
    ''' DataPoints is the last index written.
    ''' </summary>
    Private Sub simulateExpData(ByRef dt As Double)

        ' simulation of Experimental data

        Dim n As Long = 0
        Rtime = 0.0 ' ms
        Do
            Call ER.EnzymeReaction(dt)

            DM(0, n) = Rtime ' ms
            DM(1, n) = ER.Prd / ER.InitialSbs
            n += 1
            Rtime += dt

        Loop While Rtime / 1000 < maxX1 'ms


        DataPoints = n - 1 ' the number of datapoints to be inputed
    End Sub
    Private Sub LeastSquareMethod(ByRef slope As Double, ByRef intersept As Double)
        Npoints = 0
        For i As Integer = 1 To nData
            sumX = sumX + DM(0, i)
            sumY = sumY + DM(2, i)
            sumXY = sumXY + DM(0, i) * DM(2, i)
            sumX2 = sumX2 + DM(0, i) ^ 2
            Npoints += 1
        Next i
        detor = Npoints * sumX2 - sumX * sumX
        slope = (Npoints * sumXY - sumX * sumY) / detor
        intersept = (sumX2 * sumY - sumXY * sumX) / detor
    End Sub

    ''' <summary>
    ''' One model evaluation for trial point NP: rebuilds the model from its start state with NP as
    ''' scale factors, re-simulates into DM, copies to Mout and leaves the mean difference from
    ''' Target in MSE. It overwrites DM, so Target must already hold the reference copy.
    ''' </summary>
    Public Sub givenEquation()

        ' The clamp writes into NP itself, so the caller's trial point changes too.
        If NP(1) < 0 Then NP(1) = minimumNP
        If NP(2) < 0 Then NP(2) = minimumNP
        If NP(3) < 0 Then NP(3) = minimumNP
        If NP(4) < 0 Then NP(4) = minimumNP

        ER.Ezm = ER.Etot : ER.Sbs = ER.InitialSbs : ER.Prd = 0 : ER.ESc = 0


        ER.sf_A = NP(1) : ER.sf_B = NP(2) : ER.sf_G = NP(3) : ER.sf_nH = NP(4)


        ER.alpha = ER.std_alpha * ER.sf_A
        ER.beta = ER.std_beta * ER.sf_B
        ER.gamma = ER.std_gamma * ER.sf_G
        ER.nH = ER.std_nH * ER.sf_nH

        Call simulateExpData(dt)
        For a = 1 To DataPoints
            Mout(0, a) = DM(0, a) / 1000
            Mout(1, a) = DM(1, a)
        Next a
        graphtimeCourse.Clear()
        graphtimeCourse.DrawAxis(intervalX1, intervalY1, " ", 10, "#0.#####")
        graphtimeCourse.PlotLine(leftBound / 1000, minY1, leftBound / 1000, maxY1, Color.Violet, 1)
        graphtimeCourse.PlotLine(rightBound / 1000, minY1, rightBound / 1000, maxY1, Color.Violet, 1)

        countMSE = 0
        sumMSE = 0
        ' Only every 128th sample is plotted and scored; with dt 0.01 ms that is one point per
        ' 1.28 ms.
        Dim sampleInterval As Long = 128
        ADR = 0
        Do
            ' Indexes are ms / dt, so leftBound 100 and rightBound 300 with dt 0.01 score the
            ' multiples of 128 from 10112 to 29952.
            If ADR >= leftBound / dt And ADR < rightBound / dt Then
                Difference = Mout(1, ADR) - Target(1, ADR)
                ' The square root of the square is the absolute difference, so MSE is a mean
                ' absolute error.
                sumMSE += Sqrt(Difference ^ 2)
                countMSE += 1
            End If

            graphtimeCourse.PlotPoint(Target(0, ADR), Target(1, ADR), Color.Red, 1, 1)
            graphtimeCourse.PlotPoint(Mout(0, ADR), Mout(1, ADR), Color.Black, 1, 1)

            ADR += sampleInterval
        Loop While ADR < DataPoints
        My.Application.DoEvents()

        ' If no sampled index falls inside the bounds, countMSE is 0 and 0/0 gives NaN.
        MSE = sumMSE / countMSE

    End Sub

    ''' <summary>
    ''' Draws one search step: a segment from the previous (factor, log10 MIN) to the current one on
    ''' each BP graph, then the step size and error against the evaluation count. It also makes Stp
    ''' positive in place.
    ''' </summary>
    Private Sub PlotBPMSE()
        ' Log10 of a zero MIN gives negative infinity.
        valueY = Log10(MIN)


        graphBP1.PlotLine(oldBP(1), oldvalueY, BP(1), valueY, Color.Black, 1)
        graphBP2.PlotLine(oldBP(2), oldvalueY, BP(2), valueY, Color.Black, 1)
        graphBP3.PlotLine(oldBP(3), oldvalueY, BP(3), valueY, Color.Black, 1)
        graphBP4.PlotLine(oldBP(4), oldvalueY, BP(4), valueY, Color.Black, 1)

        graphBP1.PlotPoint(BP(1), valueY, Color.Black, 2, 2)
        graphBP2.PlotPoint(BP(2), valueY, Color.Black, 2, 2)
        graphBP3.PlotPoint(BP(3), valueY, Color.Black, 2, 2)
        graphBP4.PlotPoint(BP(4), valueY, Color.Black, 2, 2)

        oldBP(1) = BP(1)
        oldBP(2) = BP(2)
        oldBP(3) = BP(3)
        oldBP(4) = BP(4)
        oldvalueY = valueY
        If Stp < 0.0 Then
            Stp = Stp * -1
        End If
        graphStep.PlotPoint(Eval, Log10(Stp), Color.Black, 2, 2)

        graphMSE.PlotPoint(Eval, valueY, Color.Black, 2, 2)

    End Sub

    Private Sub Plot_MSEvsBPxRandom2()
        If MIN > 0 Then

            valueY = Log10(MIN)

            graphBP1.PlotPoint(BP(1), valueY, Color.Red, 1, 1)
            graphBP2.PlotPoint(BP(2), valueY, Color.Red, 1, 1)
            graphBP3.PlotPoint(BP(3), valueY, Color.Red, 1, 1)
            graphBP4.PlotPoint(BP(4), valueY, Color.Black, 1, 1)

            graphBP1.PlotLine(oldBP(1), oldvalueY, BP(1), valueY, Color.Black, 1)
            graphBP2.PlotLine(oldBP(2), oldvalueY, BP(2), valueY, Color.Black, 1)
            graphBP3.PlotLine(oldBP(3), oldvalueY, BP(3), valueY, Color.Black, 1)
            graphBP4.PlotLine(oldBP(4), oldvalueY, BP(4), valueY, Color.Black, 1)


        End If
        oldBP(1) = BP(1)
        oldBP(2) = BP(2)
        oldBP(3) = BP(3)
        oldBP(4) = BP(4)
        oldvalueY = valueY

    End Sub
    ''' <summary>
    ''' Marks where a repeat ended with larger red points at log10(leastMIN), then moves the
    ''' previous-point memory there.
    ''' </summary>
    Private Sub PlotExit_BPMSE()
        valueY = Log10(leastMIN)

        graphBP1.PlotLine(oldBP(1), oldvalueY, BP(1), valueY, Color.Black, 1)
        graphBP2.PlotLine(oldBP(2), oldvalueY, BP(2), valueY, Color.Black, 1)
        graphBP3.PlotLine(oldBP(3), oldvalueY, BP(3), valueY, Color.Black, 1)
        graphBP4.PlotLine(oldBP(4), oldvalueY, BP(4), valueY, Color.Black, 1)

        graphBP1.PlotPoint(BP(1), valueY, Color.Red, 3, 3)
        graphBP2.PlotPoint(BP(2), valueY, Color.Red, 3, 3)
        graphBP3.PlotPoint(BP(3), valueY, Color.Red, 3, 3)
        graphBP4.PlotPoint(BP(4), valueY, Color.Red, 3, 3)

        oldBP(1) = BP(1)
        oldBP(2) = BP(2)
        oldBP(3) = BP(3)
        oldBP(4) = BP(4)
        oldvalueY = valueY

        graphStep.PlotPoint(Eval, Log10(Abs(Stp)), Color.Black, 2, 2)
        graphMSE.PlotPoint(Eval, valueY, Color.Red, 3, 3)

    End Sub
    Private Sub writeTextBoxes()

        txtsfA.Text = Format$(BP(1), "#0.#####0")
        txtsfB.Text = Format$(ER.sf_B, "#0.#####0")
        txtsfG.Text = Format$(BP(2), "#0.#####0")
        txtsfnH.Text = Format$(BP(3), "#0.#####0")
        txtmaxRepeat.Text = Format$(maxRepeat - Repeat, "###0")

    End Sub

    ''' <summary>
    ''' From base BP, EXPLORE tries each factor at plus and minus Stp. If nothing improves, Stp
    ''' shrinks by RedFct until it reaches CrtStp. If something improves, the search keeps jumping
    ''' by the same advance and exploring while the error does not rise, and it ends on convergence
    ''' or once Eval passes maxX3.
    ''' </summary>
    Public Sub PatternSearch()
        '
        ' Usage of Pattern search Algorithm see www.scholarpedia.org/article/Parameter_fitting_by_Pattern_Searching
        '
        My.Application.DoEvents()

        Call givenEquation()
        ' MIN is the error at the current base point; EXPLORE lowers it as it accepts moves.
        MIN = MSE
        Do
            EPS = 1.0E+37

            ' Resets the trial point to the base; the EPS test only sets EPS to CrtStp, since EPS
            ' starts far larger.
            For i = 1 To NumPara : NP(i) = BP(i)
                If CrtStp < EPS Then EPS = CrtStp
            Next i
            Do

                Call EXPLORE()
                ' Any accepted move makes FAILs less than NumPara and starts a pattern move; the
                ' step shrinks only when every factor failed.
                If FAILs <> NumPara Then GoTo patternMove
                valueY = Log10(MIN)


                If MIN < leastMIN Then leastMIN = MIN


                If Abs(Stp) <= CrtStp Then Exit Do
                Stp = Stp * RedFct : txtStep.Text = Format$(Abs(Stp), "0.######")

            Loop
            leastMIN = MIN

            Exit Do
patternMove:
            ' Advance is the total exploratory displacement from the base, e.g. BP(1) 1.0 and
            ' NP(1) 1.01 give Advance(1) 0.01.
            For i = 1 To NumPara : Advance(i) = NP(i) - BP(i) : Next i

            Do
                ' The explored point becomes the new base and the trial point jumps one more
                ' Advance beyond it.
                For i = 1 To NumPara : BP(i) = NP(i) : NP(i) = BP(i) + Advance(i)
                    If Advance(i) * Stp <= 0 Then Stp = -Stp
                Next i

                ' PlotBPMSE leaves Stp positive before the EXPLORE below.
                Call PlotBPMSE()
                ' EXPLORE adds two to Eval per factor, 8 for four factors, so the limit of maxX3
                ' (10000.1) allows about 1250 explorations.
                If Eval > maxX3 Then GoTo searchEnd
                ' MinSto keeps the base error so it can be restored if the jump fails.
                MinSto = MIN
                Call givenEquation()
                MIN = MSE
                Call EXPLORE()
                ' The jump is kept only if exploring around it gave no higher error than the base
                ' and moved some factor by more than EPS; otherwise MIN returns to the base error
                ' and exploration restarts around BP.
                If MIN <= MinSto Then


                    For i = 1 To NumPara : Advance(i) = NP(i) - BP(i) : Next i
                    For i = 1 To NumPara
                        If Abs(Advance(i)) > EPS Then GoTo continuePattern
                    Next i
                End If
                Exit Do
continuePattern:
            Loop
            MIN = MinSto
        Loop
searchEnd:

        If MIN < leastMIN Then leastMIN = MIN


        txtmaxRepeat.Text = Format$(maxRepeat - Repeat, "###0")
        txtStep.Text = Format$(Abs(Stp), "0.####0")


        My.Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Tries each factor in turn at HOME + Stp and HOME - Stp, at a cost of two model runs, and
    ''' keeps the better side unless it is worse than MIN by Precision or more. Later factors are
    ''' tested from the moves already kept, and FAILs counts factors left at HOME.
    ''' </summary>
    Private Sub EXPLORE()
        FAILs = 0

        For i = 1 To NumPara
            HOME = NP(i) : countJ = 1
            NP(i) = HOME + Stp : Call givenEquation() : MSEp = MSE
            NP(i) = HOME - Stp : Call givenEquation() : MSEn = MSE
            Eval += 2.0 : txtEVAL.Text = Format$(Eval, "##0.#0")
            ' On a tie the minus side is chosen.
            If MSEp < MSEn Then
                ' Example: MIN 0.02, MSEp 0.019, MSEn 0.021; 0.019 - 0.02 is below 1e-12, so the
                ' factor moves up by Stp and MIN becomes 0.019.
                If MSEp - MIN < Precision Then
                    MIN = MSEp : NP(i) = HOME + Stp
                Else
                    NP(i) = HOME
                    FAILs += 1
                End If

            Else
                If MSEn - MIN < Precision Then
                    MIN = MSEn : NP(i) = HOME - Stp
                Else
                    NP(i) = HOME
                    FAILs += 1

                End If

            End If

        Next i
    End Sub

    ''' <summary>
    ''' Clears only the BP graphs and shows the full repeat count again; the search state is left as
    ''' it is.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Before the first Start there are no graphs to clear.
        If FirstDefinition Then Exit Sub
        graphBP1.Clear()
        graphBP2.Clear()
        graphBP3.Clear()
        graphBP4.Clear()

        txtmaxRepeat.Text = Format$(maxRepeat, "###0")

    End Sub

    ''' <summary>
    ''' End stops the whole application at once.
    ''' </summary>
    Private Sub cbEnd_Click(sender As Object, e As EventArgs) Handles cbEnd.Click
        End
    End Sub

End Class
