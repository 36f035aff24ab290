''' <summary>
''' Advances an enzyme–substrate reaction by explicit Euler steps. Rates come from the current
''' concentrations and alpha, beta, gamma and nH, are kept in the d…dt fields, and are added to the
''' state scaled by dt. Free enzyme is then rederived as Etot minus complex. EulerNI reuses rates
''' stored by an earlier EnzymeReaction, and deltaprobability is a separate two-state relaxation.
''' </summary>
Public Class Model
    Public InitialSbs As Double
    Public InitialPrd As Double = 0
    Public Etot As Double
    Public Ezm As Double
    Public Sbs As Double
    Public ESc As Double
    Public Prd As Double
    Public dEdt As Double
    Public dSbsdt As Double
    Public dESdt As Double
    Public dPrddt As Double

    'standard kinetic constants
    Public std_alpha As Double = 0.2
    Public std_beta As Double = 0.3
    Public std_gamma As Double = 0.1
    Public std_nH As Double = 2.4

    'ajustfactors kinetic constants
    Public sf_A As Double = 1.0
    Public sf_B As Double = 1.0
    Public sf_G As Double = 1.0
    Public sf_nH As Double = 1.0

    'Kinetic constants
    Public alpha As Double = 0.2
    Public beta As Double = 0.3
    Public gamma As Double = 0.1
    Public nH As Double = 2.4

    Public Vmax As Double
    Public Km As Double
    Public minimumConc As Double = 0.0000001 'minimum concentration possible is 1*10^-7

    Private d12 As Double
    Private d23 As Double
    Public dab As Double
    Sub EnzymeReaction(ByRef dt As Double)
        'This function calculates new concentrations after dt time
        dESdt = alpha * Ezm * Sbs ^ nH - (beta + gamma) * ESc
        dSbsdt = -gamma * ESc * nH
        dPrddt = gamma * ESc * nH

        ESc += dESdt * dt
        Sbs += dSbsdt * dt
        Prd += dPrddt * dt

        ' Clamping stops a large dt from driving Sbs negative, where Sbs ^ nH would be NaN.
        If ESc < minimumConc Then ESc = minimumConc
        If Sbs < minimumConc Then Sbs = minimumConc
        If Prd < minimumConc Then Prd = minimumConc

        Ezm = Etot - ESc
    End Sub

    ''' <summary>
    ''' Steps with the stored rates, without recomputing or clamping them.
    ''' </summary>
    Sub EulerNI(ByRef dt As Double)
        ' Non-iterative Euler method
        ESc += dESdt * dt
        Sbs += dSbsdt * dt
        Prd += -dSbsdt * dt
        Ezm = Etot - ESc
    End Sub
    Sub deltaprobability(ByRef dab As Double, ByVal statePre As Double, ByVal statePost As Double, _
                        ByVal Fward As Double, ByVal Bward As Double, ByVal dt As Double)
        Dim D As Double
        Dim DE As Double
        Dim g12 As Double
        D = statePre + statePost
        DE = statePost / D
        Dim t12 As Double
        ' t12 is the relaxation time and g12 the equilibrium post fraction, and dab is the exact
        ' change over dt. For example, pre 1, post 0, rates 1 and 1, and dt 0.5 give 0.5 × 0.632 =
        ' 0.316.
        t12 = 1 / (Fward + Bward)
        g12 = Fward * t12
        dab = D * (g12 - DE) * (1 - Math.Exp(-dt / t12))
    End Sub
End Class
