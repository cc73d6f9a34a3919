''' <summary>
''' Works out a building's monthly and yearly heating and cooling energy need, delivered energy and
''' primary energy from monthly heat balances, along with the energy for domestic hot water. Calcul
''' runs the steps in order. PreComputedData derives the ground heat-loss coefficients for each mode
''' from the floor type and stores them in ResultDebug. PreAssignment then loads the inputs for one
''' mode into shared public fields, and CalculEnergyNeed reads those fields to fill ResultHeating or
''' ResultCooling. Because both modes reuse the same fields, each PreAssignment must come directly
''' before the CalculEnergyNeed call for the same mode. CalculEnergyDHW uses none of these fields
''' and writes Qw and the QDHW totals.
''' </summary>
Public Class Class_LVS3
    Public Data As Class_Data
    Public ResultHeating As Class_ResultUsePhase
    Public ResultCooling As Class_ResultUsePhase

    ''' <summary>
    ''' Monthly hot-water need for months 1 to 12. CalculEnergyDHW sets index 0 to zero, so Sum
    ''' gives the yearly total.
    ''' </summary>
    Public Qw(12) As Double
    Public QDHW_nd As Double
    Public QDHW_delivered As Double
    Public QDHW_prim As Double
    Public ResultDebug As Class_ResultDebug

    ''' <summary>
    ''' Ground coefficients for the mode being computed. PreAssignment writes them and
    ''' CalculEnergyNeed reads them in formula (41).
    ''' </summary>
    Public Hg, Hpi, Hpe As Double
    ''' <summary>
    ''' Phase shifts, in months, for the cosine terms of formula (41). PreComputedData always sets
    ''' alpha to 0. It sets beta to 1 for slab and basement floors and to 0 for suspended floors;
    ''' any other floor type leaves beta as it was.
    ''' </summary>
    Public alpha, beta As Double
    ''' <summary>
    ''' Set point and correction factors for the current mode. Each PreAssignment call overwrites
    ''' them.
    ''' </summary>
    Public Theta_bar_i, kD_cor, kcor_ve, kcor_int, kcor As Double
    ''' <summary>
    ''' Monthly shutter fraction, months 1 to 12. Heating copies the location values and cooling
    ''' sets every month to 0.
    ''' </summary>
    Public f_shut(12) As Double
    Public AFRfloor As Double
    ''' <summary>
    ''' a0 and Tau0 combine with the time constant into tau_a, which drives the utilization factor.
    ''' </summary>
    Public a0, Tau0 As Double
    ''' <summary>
    ''' Weight used in the intermittency reduction a_red.
    ''' </summary>
    Public bred As Double
    ''' <summary>
    ''' Divisor and multiplier that turn the yearly need into delivered energy and then primary
    ''' energy.
    ''' </summary>
    Public etaefficiency_system, kenergytype As Double


    ''' <summary>
    ''' Creates empty input and result holders. Data must be filled before Calcul is called.
    ''' </summary>
    Sub New()
        MyBase.new()

        Me.Data = New Class_Data
        Me.ResultHeating = New Class_ResultUsePhase
        Me.ResultCooling = New Class_ResultUsePhase
        Me.ResultDebug = New Class_ResultDebug
    End Sub
    Sub Calcul()
        Dim Hg_C, Hg_H As Double
        Dim Hpi_H, Hpi_C As Double
        Dim Hpe_H, Hpe_C As Double


        ' The six locals start at zero. A floor type, or a basement type, that no branch handles
        ' leaves the matching outputs at zero.
        PreComputedData(Hg_H, Hg_C, Hpi_H, Hpi_C, Hpe_H, Hpe_C)

        ResultDebug.Hg_C = Hg_C
        ResultDebug.Hg_H = Hg_H
        ResultDebug.Hpi_H = Hpi_H
        ResultDebug.Hpi_C = Hpi_C
        ResultDebug.Hpe_H = Hpe_H
        ResultDebug.Hpe_C = Hpe_C

        ' Heating runs first and is finished before PreAssignment("cooling") overwrites the shared
        ' fields.
        PreAssignment("heating", Hg_H, Hpi_H, Hpe_H)
        CalculEnergyNeed("heating")
        PreAssignment("cooling", Hg_C, Hpi_C, Hpe_C)
        CalculEnergyNeed("cooling")
        CalculEnergyDHW()
    End Sub

    ''' <summary>
    ''' Fills the ByRef heating and cooling ground coefficients according to GroundFloorType. It
    ''' also sets alpha and beta, which CalculEnergyNeed uses later. Hpi is always 0.
    ''' </summary>
    Sub PreComputedData(ByRef Hg_h As Double, ByRef Hg_c As Double, ByRef Hpi_h As Double, ByRef Hpi_c As Double, ByRef Hpe_h As Double, ByRef Hpe_c As Double)
        Dim A_prime, lambda2, df As Double

        ' A_prime is 2·Aground/Peri. For example, Aground 100 and Peri 40 give 5.
        A_prime = Me.Data.Aground / Me.Data.Peri * 2
        ' df adds Lambda/Uf to wground. For example, 0.3 + 2/0.5 = 4.3.
        df = Me.Data.wground + Me.Data.Lambda / Me.Data.Uf
        ' lambda2 serves as a length scale in the exponentials and logarithms below. Lambda and
        ' RhoC must be positive or it becomes NaN.
        lambda2 = Math.Sqrt(31500000.0 * Me.Data.Lambda / (Math.PI * Me.Data.RhoC))
        ' Computed before the Select because the slab case (when df < A_prime) and the
        ' suspended-floor case both use it. With A_prime 5, df 4.3 and Lambda 2:
        ' 4/(15.708+4.3)·ln(1+15.708/4.3) ≈ 0.1999·1.538 ≈ 0.307.
        Dim U_g_infinite As Double = 2 * Me.Data.Lambda / (Math.PI * A_prime + df) * Math.Log(1 + Math.PI * A_prime / df)

        ' No floor type assigns Hpi, so both modes keep 0.
        Hpi_h = 0
        Hpi_c = Hpi_h
        Me.alpha = 0

        ' Only three floor types are handled. Any other value leaves the caller's coefficients at
        ' zero.
        Select Case Me.Data.GroundFloorType

            Case Class_Data.FloorType.SlabonGroundFloor  'ground floor

                Me.beta = 1
                ' dispersion towards the ground
                Dim U_G As Double
                ' The formula depends on how df compares with A_prime. With A_prime 5, df 4.3 uses
                ' U_g_infinite (0.307). With df 6 the result is 2/(0.457·5+6) = 2/8.285 ≈ 0.241.
                If df < A_prime Then
                    U_G = U_g_infinite 'Formula (31)
                Else
                    U_G = Me.Data.Lambda / (0.457 * A_prime + df) 'Formula (31)
                End If
                ' On a slab, heating and cooling get the same ground coefficient.
                Hg_h = U_G * Me.Data.Aground
                Hg_c = Hg_h
                ' Dispersion edges
                ' Insulation
                Dim beta1, beta_2 As Double
                Dim Hpe_h_horizontal, Hpe_h_vertical As Double

                ' The insulation factors grow with how much lower the insulation's conductivity is
                ' than Lambda. Both thicknesses are scaled by 0.001. For example, Lambda 2,
                ' Lambdahor 0.04 and dn_hor 50 give (50−1)·0.05 = 2.45.
                beta1 = (Me.Data.Lambda / Me.Data.Lambdahor - 1) * Me.Data.dn_hor * 0.001
                beta_2 = (Me.Data.Lambda / Me.Data.Lambdavert - 1) * Me.Data.dn_vert * 0.001

                ' Both edge variants are always computed. Each blends the insulated logarithm (df
                ' + beta1 or df + beta_2) with the bare one, weighted by the exponential of the
                ' insulation width over lambda2. A width of 0 gives exactly the uninsulated
                ' formula (19). The vertical case doubles the width.
                Hpe_h_horizontal = 0.37 * Me.Data.Peri * Me.Data.Lambda * ((1 - Math.Exp(-Me.Data.whor / lambda2)) * Math.Log(1 + lambda2 / (df + beta1)) + Math.Exp(-Me.Data.whor / lambda2) * Math.Log(1 + lambda2 / df)) 'Formula(20)
                Hpe_h_vertical = 0.37 * Me.Data.Peri * Me.Data.Lambda * ((1 - Math.Exp(-2 * Me.Data.wvert / lambda2)) * Math.Log(1 + lambda2 / (df + beta_2)) + Math.Exp(-2 * Me.Data.wvert / lambda2) * Math.Log(1 + lambda2 / df)) 'Formula(20)

                ' Any EdgeInsulation value other than None, Horizontal or Vertical reaches the
                ' Else branch and takes the smaller of the two variants.
                If Me.Data.EdgeInsulation = Class_Data.Insulation.None Then
                    'No insulation
                    Hpe_h = 0.37 * Me.Data.Peri * Me.Data.Lambda * Math.Log(1 + lambda2 / df) 'Formula (19)
                ElseIf Me.Data.EdgeInsulation = Class_Data.Insulation.Horizontal Then
                    'Insulation Horizontal
                    Hpe_h = Hpe_h_horizontal 'Formula(20)
                ElseIf Me.Data.EdgeInsulation = Class_Data.Insulation.Vertical Then
                    'Insulation Vertical
                    Hpe_h = Hpe_h_vertical 'Formula(20)
                Else
                    'Insulation Horizontal and Vertical
                    Hpe_h = Math.Min(Hpe_h_horizontal, Hpe_h_vertical) 'Formula(20)
                End If
                Hpe_c = Hpe_h

            ' Heating and cooling can differ here only for an unheated basement, because nH and nC
            ' enter its formulas.
            Case Class_Data.FloorType.Basement 'Formulas in appendix A
                Me.beta = 1
                ' dispersion towards the ground inside the basement
                Dim U_G As Double
                ' Same choice as for a slab, but df is increased by half the depth hz.
                If df + 0.5 * Me.Data.hz < A_prime Then
                    U_G = 2 * Me.Data.Lambda / (Math.PI * A_prime + df + 0.5 * Me.Data.hz) * Math.Log(1 + Math.PI * A_prime / (df + 0.5 * Me.Data.hz)) 'Formula (31)
                Else
                    U_G = Me.Data.Lambda / (0.457 * A_prime + df + 0.5 * Me.Data.hz) 'Formula (31)
                End If
                ' Dispersion edges
                Dim dw As Double = Me.Data.Lambda / Me.Data.Uwall
                Dim Psi_wall As Double
                ' linear thermal bridging coefficient of the wall/floor bridge
                If dw < df Then
                    Psi_wall = 2 * Me.Data.Lambda / (Math.PI * Me.Data.hz) * (1 + 0.5 * dw / (dw + Me.Data.hz)) * Math.Log(1 + Me.Data.hz / dw) 'Formula (34)
                Else
                    Psi_wall = 2 * Me.Data.Lambda / (Math.PI * Me.Data.hz) * (1 + 0.5 * df / (df + Me.Data.hz)) * Math.Log(1 + Me.Data.hz / df) 'Formula (34)
                End If
                ' Volume of the basement
                Dim V_bat As Double = Me.Data.Aground * (Me.Data.h + Me.Data.hz) 'Formula (1)
                ' Effective ventilation lossses coefficient for the equivalent Hve'_h' 
                Dim Hve_h_eq As Double = 1 / (1 / Me.Data.Uf + Me.Data.Aground / (Me.Data.Aground * U_G + Me.Data.hz * Me.Data.Peri * Psi_wall + Me.Data.h * Me.Data.Peri * Me.Data.Uwall + 0.33 * Me.Data.nH * V_bat)) 'Formula (33)
                Dim Hve_c_eq As Double = 1 / (1 / Me.Data.Uf + Me.Data.Aground / (Me.Data.Aground * U_G + Me.Data.hz * Me.Data.Peri * Psi_wall + Me.Data.h * Me.Data.Peri * Me.Data.Uwall + 0.33 * Me.Data.nC * V_bat)) 'Formula (33)

                'heated or Unheated basement
                If Me.Data.BasementType = Class_Data.Heat.Heated Then
                    Hg_h = Me.Data.Aground * U_G + Me.Data.hz * Me.Data.Peri * Psi_wall 'Formula (32)
                    Hg_c = Hg_h
                ElseIf Me.Data.BasementType = Class_Data.Heat.Unheated Then
                    Hg_h = Hve_h_eq * Me.Data.Aground 'Formula (35)
                    Hg_c = Hve_c_eq * Me.Data.Aground 'Formula (35)
                End If
                ' Dispersion edges
                If Me.Data.BasementType = Class_Data.Heat.Heated Then
                    ' The edge term is split between the floor part, weighted by exp(−hz/lambda2),
                    ' and a doubled wall part that uses dw.
                    Hpe_h = 0.37 * Me.Data.Peri * Me.Data.Lambda * (Math.Exp(-Me.Data.hz / lambda2) * Math.Log(1 + lambda2 / df) + 2 * (1 - Math.Exp(-Me.Data.hz / lambda2)) * Math.Log(1 + lambda2 / dw)) 'Formula (19) but shared between walls and floors
                    Hpe_c = Hpe_h
                ElseIf Me.Data.BasementType = Class_Data.Heat.Unheated Then
                    ' Heating uses nH and cooling uses nC, so Hpe_h and Hpe_c differ whenever
                    ' those rates differ.
                    Hpe_h = Me.Data.Aground * Me.Data.Uf * (0.37 * Me.Data.Peri * Me.Data.Lambda * (2 - Math.Exp(-Me.Data.hz / lambda2)) * Math.Log(1 + lambda2 / df) + Me.Data.h * Me.Data.Peri * Me.Data.Uwall + 0.33 * Me.Data.nH * V_bat) / ((Me.Data.Aground + Me.Data.hz * Me.Data.Peri) * Me.Data.Lambda / lambda2 + Me.Data.h * Me.Data.Peri * Me.Data.Uwall + 0.33 * Me.Data.nH * V_bat + Me.Data.Aground * Me.Data.Uf) 'Formula (36)
                    Hpe_c = Me.Data.Aground * Me.Data.Uf * (0.37 * Me.Data.Peri * Me.Data.Lambda * (2 - Math.Exp(-Me.Data.hz / lambda2)) * Math.Log(1 + lambda2 / df) + Me.Data.h * Me.Data.Peri * Me.Data.Uwall + 0.33 * Me.Data.nC * V_bat) / ((Me.Data.Aground + Me.Data.hz * Me.Data.Peri) * Me.Data.Lambda / lambda2 + Me.Data.h * Me.Data.Peri * Me.Data.Uwall + 0.33 * Me.Data.nC * V_bat + Me.Data.Aground * Me.Data.Uf) 'Formula (36)
                End If

            Case Class_Data.FloorType.SuspendedFloor  'Formula in appendix B

                ' A suspended floor uses no one-month lag on the Hpe term.
                Me.beta = 0
                ' Dispersion underfloor space 
                Dim U_G As Double
                ' HG_ETG combines the wall loss of the underfloor space with an airflow term. Both
                ' are divided by A_prime, and the airflow term is also divided by 3600·Peri.
                Dim HG_ETG As Double = 2 * Me.Data.h * Me.Data.Uwall / A_prime + 1450 * Me.Data.Airflow * Me.Data.Aground * (Me.Data.h + Me.Data.hz) * Me.Data.fwSuspendedFloor / (A_prime * 3600 * Me.Data.Peri) 'Formula (39)
                ' Series combination of Uf and U_g_infinite. For example, Uf 0.5 and 0.307 give
                ' 1/(2+3.25) ≈ 0.19.
                U_G = 1 / (1 / Me.Data.Uf + 1 / U_g_infinite) ' Formula(38)
                Hg_h = U_G * Me.Data.Aground
                Hg_c = Hg_h
                ' Dispersion edges
                Hpe_h = (Me.Data.Uf * (0.37 * Me.Data.Peri * Me.Data.Lambda * Math.Log(1 + lambda2 / df) + HG_ETG * Me.Data.Peri)) / (Me.Data.Lambda / lambda2 + HG_ETG + Me.Data.Uf) 'Formula (37)
                Hpe_c = Hpe_h
        End Select

    End Sub
    ''' <summary>
    ''' Mode is compared case-sensitively. Any string other than "heating" loads the cooling inputs.
    ''' </summary>
    Sub PreAssignment(ByVal Mode As String, ByVal Hg As Double, ByVal Hpi As Double, ByVal Hpe As Double)
        If Mode = "heating" Then
            PreAssignmentHeating(Hg, Hpi, Hpe)
        Else
            PreAssignmentCooling(Hg, Hpi, Hpe)
        End If
    End Sub
    ''' <summary>
    ''' Copies the heating inputs from Data into the shared fields that CalculEnergyNeed reads.
    ''' </summary>
    Sub PreAssignmentHeating(ByVal Hg As Double, ByVal Hpi As Double, ByVal Hpe As Double)

        Me.Hg = Hg
        Me.Hpi = Hpi
        Me.Hpe = Hpe

        Me.Theta_bar_i = Me.Data.thetaint_sec_H
        Me.kD_cor = Me.Data.kD_cor_H
        Me.kcor_ve = Me.Data.kcor_ve_H
        Me.kcor_int = Me.Data.kcor_int_H
        Me.kcor = Me.Data.kcor_H
        ' Only months 1 to 12 are copied; index 0 of f_shut is never written.
        For month As Integer = 1 To 12
            Me.f_shut(month) = Me.Data.Location.fH_shut(month)
        Next
        Me.AFRfloor = Me.Data.nH
        Me.a0 = Me.Data.aH0
        Me.Tau0 = Me.Data.TauH0
        Me.bred = Me.Data.bH_red
        Me.etaefficiency_system = Me.Data.etaheatingefficiency_system
        Me.kenergytype = Me.Data.kenergyHeatingValue
    End Sub
    ''' <summary>
    ''' Cooling uses its own set point, corrections, air change rate nC and efficiency. It does not
    ''' use shutters.
    ''' </summary>
    Sub PreAssignmentCooling(ByVal Hg As Double, ByVal Hpi As Double, ByVal Hpe As Double)
        Me.Hg = Hg
        Me.Hpi = Hpi
        Me.Hpe = Hpe

        Me.Theta_bar_i = Me.Data.thetaint_sec_C
        Me.kD_cor = Me.Data.kD_cor_C
        Me.kcor_ve = Me.Data.kcor_ve_C
        Me.kcor_int = Me.Data.kcor_int_C
        Me.kcor = Me.Data.kcor_C
        For month As Integer = 1 To 12
            Me.f_shut(month) = 0
        Next
        Me.AFRfloor = Me.Data.nC
        Me.a0 = Me.Data.aC0
        Me.Tau0 = Me.Data.TauC0
        Me.bred = Me.Data.bC_red
        Me.etaefficiency_system = Me.Data.etacoolingefficiency_system
        Me.kenergytype = Me.Data.kenergyCoolingValue
    End Sub
    ''' <summary>
    ''' Builds one mode's monthly transmission, ventilation, internal and solar terms, then the
    ''' utilization, seasonal and intermittency factors, and finally Qnd, Qdelivered and Qprim. It
    ''' reads the shared fields set by PreAssignment. Mode must be exactly "heating" or "cooling";
    ''' any other string writes no result.
    ''' </summary>
    Sub CalculEnergyNeed(ByVal Mode As String)
        Dim dates As Class_Data.Dates
        Dim fonction As Class_Data.Fonction
        Dim place As Class_Data.Place

        'Preassignement Quantities common to heating and cooling

        Dim theta_e_bar As Double = Me.Data.Location.Theta_ext.Sum() / 12
        Dim theta_ae_ampl As Double
        ' theta_e_ampl stays 0. As a result Theta_eai equals Theta_bar_i in every month, and the
        ' Hpi term of formula (41) drops out.
        Dim theta_e_ampl As Double = 0
        Dim IndexMinTheta_e As Integer
        Dim temp(11) As Double

        ' Copies months 1 to 12 into the zero-based temp array, so that Max and Min see only the
        ' monthly values.
        For number_of_months As Integer = 0 To 11
            temp(number_of_months) = Me.Data.Location.Theta_ext(number_of_months + 1)
        Next
        ' Half the range of the monthly means. For example, a coldest month of −2 and a warmest of
        ' 18 give 10.
        theta_ae_ampl = (temp.Max() - temp.Min()) / 2
        ' The search starts at index 1, so it returns the first month number from 1 to 12 that
        ' holds the minimum. A tie picks the earlier month.
        IndexMinTheta_e = Array.IndexOf(Me.Data.Location.Theta_ext, temp.Min(), 1)

        ' Ground heat transfer
        Dim Theta_eai(12) As Double
        Dim Theta_e_m(12) As Double
        Dim phi_m_oc(12) As Double
        Dim H_gr_month(12) As Double
        Dim Q_tr_ngd(12) As Double
        For month As Integer = 1 To 12
            ' In the coldest month the cosine is 1, so Theta_e_m there is theta_e_bar minus the
            ' amplitude, the lowest value of the year.
            Theta_eai(month) = Theta_bar_i - theta_e_ampl * Math.Cos(Math.PI * 2 * (month - IndexMinTheta_e) / 12) 'Formula (13)
            Theta_e_m(month) = theta_e_bar - theta_ae_ampl * Math.Cos(Math.PI * 2 * (month - IndexMinTheta_e) / 12) 'Formula (14)
            ' Monthly ground heat flow. For example, Hg 30, Theta_bar_i 20 and theta_e_bar 8 give
            ' a constant 360, plus an Hpe swing. With beta = 1 that swing peaks one month after
            ' the coldest month.
            phi_m_oc(month) = Hg * (Theta_bar_i - theta_e_bar) - Hpi * theta_e_ampl * Math.Cos(Math.PI * 2 * (month - IndexMinTheta_e + alpha) / 12) + Hpe * theta_ae_ampl * Math.Cos(Math.PI * 2 * (month - IndexMinTheta_e - beta) / 12) 'Formula (41)
            ' The divisor is Theta_bar_i minus Theta_e_m. If a month's external mean equals the
            ' set point, the divisor is zero and the result is infinite or NaN.
            H_gr_month(month) = phi_m_oc(month) / (Theta_eai(month) - Theta_e_m(month)) 'Formula (40)

            ' 0.024 times the days equals 24 hours per day divided by 1000. For example, 360 over
            ' 31 days gives 267.84.
            Q_tr_ngd(month) = 0.024 * phi_m_oc(month) * Me.Data.MonthDay(month)
        Next

        ' Transmission heat transfer coefficients
        Dim H_tr_wext As Double = Me.Data.Uwall * Me.Data.AlatNet_sum * kD_cor
        Dim H_tr_w(12) As Double
        ' The shutter's Rsh and DeltaRavg are added in series to the resistance of the opening.
        Dim U_opening_shutter As Double = 1 / (1 / Me.Data.Umean_opening + Me.Data.Rsh + Me.Data.DeltaRavg)
        Dim U_opening_month(12) As Double
        If Mode = "heating" Then
            For month As Integer = 1 To 12
                ' Linear blend by the shutter fraction. For example, with f_shut 0.5,
                ' U_opening_shutter 2.0 and Umean_opening 2.8, the result is 2.4.
                U_opening_month(month) = U_opening_shutter * f_shut(month) + Me.Data.Umean_opening * (1 - f_shut(month))
                ' The shuttered value is used only when NightHeatingActivation is set; otherwise
                ' the unshuttered U applies.
                If Me.Data.NightHeatingActivation Then
                    H_tr_w(month) = U_opening_month(month) * Me.Data.Alat_opening_sum * kD_cor
                Else
                    H_tr_w(month) = Me.Data.Umean_opening * Me.Data.Alat_opening_sum * kD_cor
                End If
            Next
        ElseIf Mode = "cooling" Then
            For month As Integer = 1 To 12
                H_tr_w(month) = Me.Data.Umean_opening * Me.Data.Alat_opening_sum * kD_cor
            Next
        End If

        Dim H_tr_floorext As Double = Me.Data.Uext_floor * Me.Data.Aext_floor * kD_cor
        Dim H_tr_roofext As Double = Me.Data.Uroof * Me.Data.Aroof * kD_cor
        Dim H_tr_pitchedroofext As Double = Me.Data.Uslopedroof * Me.Data.Aslopedroof * Me.Data.btr_U * kD_cor
        Dim H_tr_ext(12) As Double
        Dim H_tr_gr(12) As Double
        For month As Integer = 1 To 12
            H_tr_ext(month) = H_tr_wext + H_tr_w(month) + H_tr_floorext + H_tr_roofext
            H_tr_gr(month) = H_gr_month(month) * kD_cor
        Next
        ' Area Aslopedroof times Ufloorunconditionedspace, scaled by btr_U.
        Dim H_tr_unconditioned As Double = Me.Data.Aslopedroof * Me.Data.Ufloorunconditionedspace * Me.Data.btr_U * kD_cor
        ' CalculEnergyNeed later reads only month 1 of H_tr, to compute Tau.
        Dim H_tr(12) As Double
        For month As Integer = 1 To 12
            H_tr(month) = H_tr_ext(month) + H_tr_gr(month) + H_tr_unconditioned
        Next

        ' Transmission heat transfer
        If Mode = "heating" Then
            For month As Integer = 1 To 12
                ' Each element loses H/3.6 × (Theta_bar_i − Theta_ext) × MonthLength. In cooling
                ' the same sign is kept, so months warmer outside than the set point give negative
                ' values.
                ResultHeating.Qtr_walls(month) = H_tr_wext / 3.6 * (Theta_bar_i - Me.Data.Location.Theta_ext(month)) * Me.Data.MonthLength(month)
                ResultHeating.Qtr_glazing(month) = H_tr_w(month) / 3.6 * (Theta_bar_i - Me.Data.Location.Theta_ext(month)) * Me.Data.MonthLength(month)
                ResultHeating.Qtr_ext_floor(month) = H_tr_floorext / 3.6 * (Theta_bar_i - Me.Data.Location.Theta_ext(month)) * Me.Data.MonthLength(month)
                ResultHeating.Qtr_roof(month) = H_tr_roofext / 3.6 * (Theta_bar_i - Me.Data.Location.Theta_ext(month)) * Me.Data.MonthLength(month)
                ResultHeating.Qtr_pitchedroof(month) = H_tr_pitchedroofext / 3.6 * (Theta_bar_i - Me.Data.Location.Theta_ext(month)) * Me.Data.MonthLength(month)
                ' The ground term comes from the phi_m_oc model rather than the
                ' temperature-difference formula, and only kD_cor scales it.
                ResultHeating.Qtr_ground(month) = Q_tr_ngd(month) * kD_cor
                ResultHeating.Qtr(month) = ResultHeating.Qtr_walls(month) + ResultHeating.Qtr_glazing(month) + ResultHeating.Qtr_ext_floor(month) + ResultHeating.Qtr_roof(month) + ResultHeating.Qtr_ground(month) + ResultHeating.Qtr_pitchedroof(month)
            Next
        ElseIf Mode = "cooling" Then
            For month As Integer = 1 To 12
                ResultCooling.Qtr_walls(month) = H_tr_wext / 3.6 * (Theta_bar_i - Me.Data.Location.Theta_ext(month)) * Me.Data.MonthLength(month)
                ResultCooling.Qtr_glazing(month) = H_tr_w(month) / 3.6 * (Theta_bar_i - Me.Data.Location.Theta_ext(month)) * Me.Data.MonthLength(month)
                ResultCooling.Qtr_ext_floor(month) = H_tr_floorext / 3.6 * (Theta_bar_i - Me.Data.Location.Theta_ext(month)) * Me.Data.MonthLength(month)
                ResultCooling.Qtr_roof(month) = H_tr_roofext / 3.6 * (Theta_bar_i - Me.Data.Location.Theta_ext(month)) * Me.Data.MonthLength(month)
                ResultCooling.Qtr_pitchedroof(month) = H_tr_pitchedroofext / 3.6 * (Theta_bar_i - Me.Data.Location.Theta_ext(month)) * Me.Data.MonthLength(month)
                ResultCooling.Qtr_ground(month) = Q_tr_ngd(month) * kD_cor
                ResultCooling.Qtr(month) = ResultCooling.Qtr_walls(month) + ResultCooling.Qtr_glazing(month) + ResultCooling.Qtr_ext_floor(month) + ResultCooling.Qtr_roof(month) + ResultCooling.Qtr_ground(month) + ResultCooling.Qtr_pitchedroof(month)
            Next
        End If

        ' Ventilation heat transfer
        Dim qv As Double = AFRfloor * Me.Data.hfloorceiling * Me.Data.Aconditionedarea / 3600
        Dim b_ve As Double
        Dim f_ve_t As Double
        If Mode = "heating" Then
            If Not Me.Data.HeatRecovery Then
                b_ve = 1
                f_ve_t = 1
            Else
                ' Recovery lowers the ventilation loss in proportion to the recovered share. For
                ' example, 80 percent and etahru 0.75 give b_ve = 1 − 0.8·0.75 = 0.4.
                b_ve = 1 - Me.Data.HeatRecoveryPercentage / 100 * Me.Data.etahru
                f_ve_t = 1
            End If
        ElseIf Mode = "cooling" Then
            b_ve = 1
            f_ve_t = 1
        End If
        Dim qv_eff As Double = qv * f_ve_t
        ' For example, qv_eff 0.045 and b_ve 1 give H_ve = 54.
        Dim H_ve As Double = 1200 * b_ve * qv_eff
        If Mode = "heating" Then
            For month As Integer = 1 To 12
                ResultHeating.Qve(month) = H_ve / 3.6 * (Theta_bar_i - Me.Data.Location.Theta_ext(month)) * Me.Data.MonthLength(month) * kcor_ve
            Next
        ElseIf Mode = "cooling" Then
            For month As Integer = 1 To 12
                ResultCooling.Qve(month) = H_ve / 3.6 * (Theta_bar_i - Me.Data.Location.Theta_ext(month)) * Me.Data.MonthLength(month) * kcor_ve
            Next
        End If

        ' Internal gains from occupants
        Dim a_Q_kitchen_MtoF As Double
        Dim a_Q_other_MtoF As Double
        Dim a_Q_kitchen_StoS As Double
        Dim a_Q_other_StoS As Double
        a_Q_kitchen_MtoF = 0
        a_Q_other_MtoF = 0
        a_Q_kitchen_StoS = 0
        a_Q_other_StoS = 0
        fonction = Class_Data.Fonction.Occupancy
        place = Class_Data.Place.Kitchen
        dates = Class_Data.Dates.MtoF
        ' The third occupancy period wraps past midnight, giving 24 − beg + end hours. For
        ' example, 22 to 7 gives 9 hours; the first two periods use |beg − end|.
        a_Q_kitchen_MtoF = Math.Abs(Me.Data.hfunction_beg_place_date(fonction)(place)(dates)(0) - Me.Data.hfunction_end_place_date(fonction)(place)(dates)(0)) * Me.Data.Gainfunction_place_date(fonction)(place)(dates)(0) + Math.Abs(Me.Data.hfunction_beg_place_date(fonction)(place)(dates)(1) - Me.Data.hfunction_end_place_date(fonction)(place)(dates)(1)) * Me.Data.Gainfunction_place_date(fonction)(place)(dates)(1) + Math.Abs(24 - Me.Data.hfunction_beg_place_date(fonction)(place)(dates)(2) + Me.Data.hfunction_end_place_date(fonction)(place)(dates)(2)) * Me.Data.Gainfunction_place_date(fonction)(place)(dates)(2)
        place = Class_Data.Place.Other
        dates = Class_Data.Dates.MtoF
        a_Q_other_MtoF = Math.Abs(Me.Data.hfunction_beg_place_date(fonction)(place)(dates)(0) - Me.Data.hfunction_end_place_date(fonction)(place)(dates)(0)) * Me.Data.Gainfunction_place_date(fonction)(place)(dates)(0) + Math.Abs(Me.Data.hfunction_beg_place_date(fonction)(place)(dates)(1) - Me.Data.hfunction_end_place_date(fonction)(place)(dates)(1)) * Me.Data.Gainfunction_place_date(fonction)(place)(dates)(1) + Math.Abs(24 - Me.Data.hfunction_beg_place_date(fonction)(place)(dates)(2) + Me.Data.hfunction_end_place_date(fonction)(place)(dates)(2)) * Me.Data.Gainfunction_place_date(fonction)(place)(dates)(2)
        place = Class_Data.Place.Kitchen
        dates = Class_Data.Dates.StoS
        a_Q_kitchen_StoS = Math.Abs(Me.Data.hfunction_beg_place_date(fonction)(place)(dates)(0) - Me.Data.hfunction_end_place_date(fonction)(place)(dates)(0)) * Me.Data.Gainfunction_place_date(fonction)(place)(dates)(0) + Math.Abs(Me.Data.hfunction_beg_place_date(fonction)(place)(dates)(1) - Me.Data.hfunction_end_place_date(fonction)(place)(dates)(1)) * Me.Data.Gainfunction_place_date(fonction)(place)(dates)(1) + Math.Abs(24 - Me.Data.hfunction_beg_place_date(fonction)(place)(dates)(2) + Me.Data.hfunction_end_place_date(fonction)(place)(dates)(2)) * Me.Data.Gainfunction_place_date(fonction)(place)(dates)(2)
        place = Class_Data.Place.Other
        dates = Class_Data.Dates.StoS
        a_Q_other_StoS = Math.Abs(Me.Data.hfunction_beg_place_date(fonction)(place)(dates)(0) - Me.Data.hfunction_end_place_date(fonction)(place)(dates)(0)) * Me.Data.Gainfunction_place_date(fonction)(place)(dates)(0) + Math.Abs(Me.Data.hfunction_beg_place_date(fonction)(place)(dates)(1) - Me.Data.hfunction_end_place_date(fonction)(place)(dates)(1)) * Me.Data.Gainfunction_place_date(fonction)(place)(dates)(1) + Math.Abs(24 - Me.Data.hfunction_beg_place_date(fonction)(place)(dates)(2) + Me.Data.hfunction_end_place_date(fonction)(place)(dates)(2)) * Me.Data.Gainfunction_place_date(fonction)(place)(dates)(2)
        a_Q_kitchen_MtoF *= Me.Data.Akitchen
        a_Q_other_MtoF *= Me.Data.Aotherconditionedarea
        a_Q_kitchen_StoS *= Me.Data.Akitchen
        a_Q_other_StoS *= Me.Data.Aotherconditionedarea
        Dim Qoccupants(12) As Double
        For month As Integer = 1 To 12
            ' Working days use the MtoF daily gain and the remaining days of the month use the
            ' StoS gain, all divided by 1000. For example, 22 working days in a 31-day month
            ' weight MtoF by 22 and StoS by 9.
            Qoccupants(month) = Me.Data.NbDayWorking(month) * (a_Q_kitchen_MtoF + a_Q_other_MtoF) / 1000 + (Me.Data.MonthDay(month) - Me.Data.NbDayWorking(month)) * (a_Q_kitchen_StoS + a_Q_other_StoS) / 1000
        Next

        ' Internal gains from lights
        a_Q_kitchen_MtoF = 0
        a_Q_other_MtoF = 0
        a_Q_kitchen_StoS = 0
        a_Q_other_StoS = 0
        fonction = Class_Data.Fonction.Light
        place = Class_Data.Place.Kitchen
        dates = Class_Data.Dates.MtoF
        ' Unlike occupancy, all three lighting periods use |beg − end|, so no period wraps past
        ' midnight.
        a_Q_kitchen_MtoF = Math.Abs(Me.Data.hfunction_beg_place_date(fonction)(place)(dates)(0) - Me.Data.hfunction_end_place_date(fonction)(place)(dates)(0)) * Me.Data.Gainfunction_place_date(fonction)(place)(dates)(0) + Math.Abs(Me.Data.hfunction_beg_place_date(fonction)(place)(dates)(1) - Me.Data.hfunction_end_place_date(fonction)(place)(dates)(1)) * Me.Data.Gainfunction_place_date(fonction)(place)(dates)(1) + Math.Abs(Me.Data.hfunction_beg_place_date(fonction)(place)(dates)(2) - Me.Data.hfunction_end_place_date(fonction)(place)(dates)(2)) * Me.Data.Gainfunction_place_date(fonction)(place)(dates)(2)
        place = Class_Data.Place.Other
        dates = Class_Data.Dates.MtoF
        a_Q_other_MtoF = Math.Abs(Me.Data.hfunction_beg_place_date(fonction)(place)(dates)(0) - Me.Data.hfunction_end_place_date(fonction)(place)(dates)(0)) * Me.Data.Gainfunction_place_date(fonction)(place)(dates)(0) + Math.Abs(Me.Data.hfunction_beg_place_date(fonction)(place)(dates)(1) - Me.Data.hfunction_end_place_date(fonction)(place)(dates)(1)) * Me.Data.Gainfunction_place_date(fonction)(place)(dates)(1) + Math.Abs(Me.Data.hfunction_beg_place_date(fonction)(place)(dates)(2) - Me.Data.hfunction_end_place_date(fonction)(place)(dates)(2)) * Me.Data.Gainfunction_place_date(fonction)(place)(dates)(2)
        place = Class_Data.Place.Kitchen
        dates = Class_Data.Dates.StoS
        a_Q_kitchen_StoS = Math.Abs(Me.Data.hfunction_beg_place_date(fonction)(place)(dates)(0) - Me.Data.hfunction_end_place_date(fonction)(place)(dates)(0)) * Me.Data.Gainfunction_place_date(fonction)(place)(dates)(0) + Math.Abs(Me.Data.hfunction_beg_place_date(fonction)(place)(dates)(1) - Me.Data.hfunction_end_place_date(fonction)(place)(dates)(1)) * Me.Data.Gainfunction_place_date(fonction)(place)(dates)(1) + Math.Abs(Me.Data.hfunction_beg_place_date(fonction)(place)(dates)(2) - Me.Data.hfunction_end_place_date(fonction)(place)(dates)(2)) * Me.Data.Gainfunction_place_date(fonction)(place)(dates)(2)
        place = Class_Data.Place.Other
        dates = Class_Data.Dates.StoS
        a_Q_other_StoS = Math.Abs(Me.Data.hfunction_beg_place_date(fonction)(place)(dates)(0) - Me.Data.hfunction_end_place_date(fonction)(place)(dates)(0)) * Me.Data.Gainfunction_place_date(fonction)(place)(dates)(0) + Math.Abs(Me.Data.hfunction_beg_place_date(fonction)(place)(dates)(1) - Me.Data.hfunction_end_place_date(fonction)(place)(dates)(1)) * Me.Data.Gainfunction_place_date(fonction)(place)(dates)(1) + Math.Abs(Me.Data.hfunction_beg_place_date(fonction)(place)(dates)(2) - Me.Data.hfunction_end_place_date(fonction)(place)(dates)(2)) * Me.Data.Gainfunction_place_date(fonction)(place)(dates)(2)
        a_Q_kitchen_MtoF *= Me.Data.Akitchen
        a_Q_other_MtoF *= Me.Data.Aotherconditionedarea
        a_Q_kitchen_StoS *= Me.Data.Akitchen
        a_Q_other_StoS *= Me.Data.Aotherconditionedarea
        Dim Qlights(12) As Double
        For month As Integer = 1 To 12
            Qlights(month) = Me.Data.NbDayWorking(month) * (a_Q_kitchen_MtoF + a_Q_other_MtoF) / 1000 + (Me.Data.MonthDay(month) - Me.Data.NbDayWorking(month)) * (a_Q_kitchen_StoS + a_Q_other_StoS) / 1000
        Next

        If Mode = "heating" Then
            For month As Integer = 1 To 12
                ' Occupancy and lighting gains are added before the kcor_int correction is
                ' applied.
                ResultHeating.Qint(month) = (Qoccupants(month) + Qlights(month)) * kcor_int
            Next
        ElseIf Mode = "cooling" Then
            For month As Integer = 1 To 12
                ResultCooling.Qint(month) = (Qoccupants(month) + Qlights(month)) * kcor_int
            Next
        End If

        ' Solar gains through glazing
        Dim PHIsol_glazing(12, 4) As Double
        Dim PHIsol_glazing_roof(12) As Double
        If Mode = "heating" Then
            For month As Integer = 1 To 12
                For orientation As Integer = 1 To 4
                    ' Vertical glazing is scaled by kcor; the roof glazing on the next line is
                    ' not.
                    PHIsol_glazing(month, orientation) = kcor * Me.Data.Alat_opening(orientation) * Me.Data.Fglazing_sh(orientation) * Me.Data.gn * Me.Data.Fw * (1 - Me.Data.FrameAreaFraction) * Me.Data.Location.Isolk(month, orientation)
                Next
                PHIsol_glazing_roof(month) = Me.Data.Aroof_opening * Me.Data.Fglazing_sh_roof * Me.Data.gn * Me.Data.Fw * (1 - Me.Data.FrameAreaFraction) * Me.Data.Location.Isolkroof(month)
            Next
        ElseIf Mode = "cooling" Then
            Dim f_shading(12, 4) As Double
            Dim g_gl(12, 4) As Double
            For month As Integer = 1 To 12
                For orientation As Integer = 1 To 4
                    ' Blends unshaded and shaded glazing by the shading fraction. For example,
                    ' fsh_with 0.5, ff 0.2 and gn·Fw 0.6 give 1 − 0.5 + 0.5·0.333 ≈ 0.667. gn·Fw
                    ' must be nonzero.
                    f_shading(month, orientation) = 1 - Me.Data.Location.fsh_with(month, orientation) + Me.Data.Location.fsh_with(month, orientation) * Me.Data.ff / (Me.Data.gn * Me.Data.Fw)
                    ' Shading reduces the gain only when DayCoolingActivation is set.
                    If Me.Data.DayCoolingActivation Then
                        g_gl(month, orientation) = f_shading(month, orientation) * Me.Data.gn * Me.Data.Fw * (1 - Me.Data.FrameAreaFraction)
                    Else
                        g_gl(month, orientation) = Me.Data.gn * Me.Data.Fw * (1 - Me.Data.FrameAreaFraction)
                    End If
                    PHIsol_glazing(month, orientation) = Me.Data.Alat_opening(orientation) * Me.Data.Fglazing_sh(orientation) * Me.Data.Location.Isolk(month, orientation) * g_gl(month, orientation) * kcor
                Next
                PHIsol_glazing_roof(month) = Me.Data.Aroof_opening * Me.Data.Fglazing_sh_roof * Me.Data.gn * Me.Data.Fw * (1 - Me.Data.FrameAreaFraction) * Me.Data.Location.Isolkroof(month)
            Next
        End If

        ' Thermal radiation to the sky from glazing
        Dim PHIr_glazing(4) As Double
        For orientation As Integer = 1 To 4
            ' Radiation to the sky depends only on orientation, so the same loss is subtracted in
            ' every month.
            PHIr_glazing(orientation) = Me.Data.Umean_opening * Me.Data.Rse * Me.Data.Alat_opening(orientation) * Me.Data.hr * Me.Data.deltathetaer * Me.Data.Fr_v
        Next
        Dim PHIr_glazing_roof As Double = Me.Data.Umean_opening * Me.Data.Rse * Me.Data.Aroof_opening * Me.Data.hr * Me.Data.deltathetaer * Me.Data.Fr_h
        Dim PHIsol_glazing_net(12, 4) As Double
        Dim PHIsol_glazing_roof_net(12) As Double
        For month As Integer = 1 To 12
            For orientation As Integer = 1 To 4
                ' The net gain becomes negative when sky radiation exceeds solar gain, and it then
                ' reduces Qsol_glazing.
                PHIsol_glazing_net(month, orientation) = PHIsol_glazing(month, orientation) - PHIr_glazing(orientation)
            Next
            PHIsol_glazing_roof_net(month) = PHIsol_glazing_roof(month) - PHIr_glazing_roof
        Next

        If Mode = "heating" Then
            For month As Integer = 1 To 12
                ' The roof value starts the month's total, then the four orientations are added,
                ' each scaled by MonthLength/3.6.
                ResultHeating.Qsol_glazing(month) = Me.Data.MonthLength(month) / 3.6 * PHIsol_glazing_roof_net(month)
                For orientation As Integer = 1 To 4
                    ResultHeating.Qsol_glazing(month) = ResultHeating.Qsol_glazing(month) + Me.Data.MonthLength(month) / 3.6 * PHIsol_glazing_net(month, orientation)
                Next
            Next
        ElseIf Mode = "cooling" Then
            For month As Integer = 1 To 12
                ResultCooling.Qsol_glazing(month) = Me.Data.MonthLength(month) / 3.6 * PHIsol_glazing_roof_net(month)
                For orientation As Integer = 1 To 4
                    ResultCooling.Qsol_glazing(month) = ResultCooling.Qsol_glazing(month) + Me.Data.MonthLength(month) / 3.6 * PHIsol_glazing_net(month, orientation)
                Next
            Next
        End If

        ' Solar gains through opaque walls and roof
        Dim PHIsol_walls(12, 4) As Double
        Dim PHIsol_roof(12) As Double
        For month As Integer = 1 To 12
            For orientation As Integer = 1 To 4
                ' Opaque walls gain alphas_c·Rse·U·A times shading, irradiance and kcor. The roof
                ' line below has no shading factor and no kcor.
                PHIsol_walls(month, orientation) = Me.Data.alphas_c * Me.Data.Rse * Me.Data.Uwall * Me.Data.AlatNet(orientation) * Me.Data.Fwall_sh(orientation) * Me.Data.Location.Isolk(month, orientation) * kcor
            Next
            PHIsol_roof(month) = Me.Data.alphas_c * Me.Data.Rse * Me.Data.Uroof * Me.Data.Aroof * Me.Data.Location.Isolkroof(month)
        Next
        Dim PHIr_walls(4) As Double
        For orientation As Integer = 1 To 4
            PHIr_walls(orientation) = Me.Data.Uwall * Me.Data.Rse * Me.Data.AlatNet(orientation) * Me.Data.hr * Me.Data.deltathetaer * Me.Data.Fr_v
        Next
        Dim PHIr_roof As Double = Me.Data.Uroof * Me.Data.Rse * Me.Data.Aroof * Me.Data.hr * Me.Data.deltathetaer * Me.Data.Fr_h
        Dim PHIsol_walls_net(12, 4) As Double
        Dim PHIsol_roof_net(12) As Double
        For month As Integer = 1 To 12
            For orientation As Integer = 1 To 4
                PHIsol_walls_net(month, orientation) = PHIsol_walls(month, orientation) - PHIr_walls(orientation)
            Next
            PHIsol_roof_net(month) = PHIsol_roof(month) - PHIr_roof
        Next

        If Mode = "heating" Then
            For month As Integer = 1 To 12
                ResultHeating.Qsol_walls(month) = Me.Data.MonthLength(month) / 3.6 * PHIsol_roof_net(month)
                For orientation As Integer = 1 To 4
                    ResultHeating.Qsol_walls(month) = ResultHeating.Qsol_walls(month) + Me.Data.MonthLength(month) / 3.6 * PHIsol_walls_net(month, orientation)
                Next
            Next
        ElseIf Mode = "cooling" Then
            For month As Integer = 1 To 12
                ResultCooling.Qsol_walls(month) = Me.Data.MonthLength(month) / 3.6 * PHIsol_roof_net(month)
                For orientation As Integer = 1 To 4
                    ResultCooling.Qsol_walls(month) = ResultCooling.Qsol_walls(month) + Me.Data.MonthLength(month) / 3.6 * PHIsol_walls_net(month, orientation)
                Next
            Next
        End If

        ' Total heat transfer and total heat gains
        Dim Qht(12) As Double
        Dim Qgn(12) As Double
        If Mode = "heating" Then
            For month As Integer = 1 To 12
                ' These totals feed the gain/loss ratio and the final monthly need.
                Qht(month) = ResultHeating.Qtr(month) + ResultHeating.Qve(month)
                Qgn(month) = ResultHeating.Qsol_glazing(month) + ResultHeating.Qsol_walls(month) + ResultHeating.Qint(month)
            Next
        ElseIf Mode = "cooling" Then
            For month As Integer = 1 To 12
                Qht(month) = ResultCooling.Qtr(month) + ResultCooling.Qve(month)
                Qgn(month) = ResultCooling.Qsol_glazing(month) + ResultCooling.Qsol_walls(month) + ResultCooling.Qint(month)
            Next
        End If

        ' Gain/loss ratio
        Dim gamma(12) As Double
        For month As Integer = 1 To 12
            ' A month with Qht of 0 gives an infinite or NaN ratio. In cooling, a negative Qht
            ' gives a negative ratio.
            gamma(month) = Qgn(month) / Qht(month)
        Next

        ' Time constant built from month 1's H_tr and from H_ve. For example, Cm 3.6e7 with a sum
        ' of 200 gives 3.6e7/720000 = 50.
        Dim Tau As Double = Me.Data.Cm / (3600 * (H_tr(1) + H_ve))
        ' For example, a0 1, Tau 50 and Tau0 15 give tau_a ≈ 4.333.
        Dim tau_a As Double = a0 + Tau / Tau0

        ' Utilization factor and seasonal factor
        Dim eta_gn(12) As Double
        Dim f_season(12) As Double
        If Mode = "heating" Then
            For month As Integer = 1 To 12
                ' gamma = 1 makes the general formula 0/0, so the limit tau_a/(tau_a+1) is used
                ' instead. For example, with gamma 0.5 and tau_a 4.333: (1−0.0496)/(1−0.0248) ≈
                ' 0.975.
                If gamma(month) = 1 Then
                    eta_gn(month) = tau_a / (tau_a + 1)
                ElseIf gamma(month) < 0 Then
                    ' A negative gamma gives a negative eta_gn. The Math.Max(0, ·) in the final
                    ' monthly need turns it into 0.
                    eta_gn(month) = 1 / gamma(month)
                Else
                    eta_gn(month) = (1 - gamma(month) ^ tau_a) / (1 - gamma(month) ^ (1 + tau_a))
                End If
            Next

            ' For example, tau_a 4.333 gives gamma_lim = 5.333/4.333 ≈ 1.231.
            Dim gamma_lim As Double = (1 + tau_a) / tau_a
            Dim gamma_mean(12) As Double
            ' Each mean averages a month with the next one, wrapping around. Indices 0 and 12 both
            ' hold the December/January average, so month 1 compares December/January with
            ' January/February.
            gamma_mean(0) = (gamma(1) + gamma(12)) * 0.5
            For month As Integer = 1 To 11
                gamma_mean(month) = (gamma(month) + gamma(month + 1)) * 0.5
            Next
            gamma_mean(12) = (gamma(12) + gamma(1)) * 0.5

            Dim gamma_min(12) As Double
            Dim gamma_max(12) As Double
            Dim check_min(12) As String
            Dim check_max(12) As String
            Dim V2(12) As Double
            Dim V1(12) As Double
            Dim f_season_str(12) As String
            For month As Integer = 1 To 12
                ' Each month is bracketed by the means at its two boundaries.
                gamma_min(month) = Math.Min(gamma_mean(month - 1), gamma_mean(month))
                gamma_max(month) = Math.Max(gamma_mean(month - 1), gamma_mean(month))
                ' "MENOR" marks a lower bound within 0 to gamma_lim. "MAIOR" marks an upper bound
                ' above gamma_lim, and "0" marks a bound outside that range.
                If gamma_min(month) > gamma_lim Or gamma_min(month) < 0 Then
                    check_min(month) = "0"
                Else
                    check_min(month) = "MENOR"
                End If
                If gamma_max(month) > gamma_lim Then
                    check_max(month) = "MAIOR"
                ElseIf gamma_max(month) < 0 Then
                    check_max(month) = "0"
                Else
                    check_max(month) = "1"
                End If

                ' V1 and V2 are always computed and may be infinite when gamma equals a bound, but
                ' only the chosen one is used. For example, bounds 1.0 and 1.6, gamma 1.3 and
                ' gamma_lim 1.231 give V1 = 0.5·0.231/0.3 ≈ 0.385.
                V1(month) = 0.5 * (gamma_lim - gamma_min(month)) / (gamma(month) - gamma_min(month))
                V2(month) = 0.5 + 0.5 * (gamma_lim - gamma(month)) / (gamma_max(month) - gamma(month))

                ' A month fully below the limit counts fully (1), a lower bound out of range
                ' counts 0, and a month that straddles the limit counts fractionally.
                If check_min(month) = "MENOR" Then
                    If check_max(month) = "MAIOR" Then
                        If gamma(month) > gamma_lim Then
                            f_season_str(month) = V1(month).ToString()
                        Else
                            f_season_str(month) = V2(month).ToString()
                        End If
                    Else
                        f_season_str(month) = "1"
                    End If
                Else
                    f_season_str(month) = "0"
                End If

                ' The string is converted back with CDbl. When both bounds are 0 or below, the
                ' heating season factor is forced to 0.
                If gamma_min(month) > 0 Or gamma_max(month) > 0 Then
                    f_season(month) = CDbl(f_season_str(month))
                Else
                    f_season(month) = 0
                End If
            Next

        ElseIf Mode = "cooling" Then
            For month As Integer = 1 To 12
                If gamma(month) = 1 Then
                    eta_gn(month) = tau_a / (tau_a + 1)
                ElseIf gamma(month) < 0 Then
                    eta_gn(month) = 1
                Else
                    ' Same form as heating but with negative exponents. A negative gamma gives 1.
                    eta_gn(month) = (1 - gamma(month) ^ (-tau_a)) / (1 - gamma(month) ^ (-(1 + tau_a)))
                End If
            Next

            ' Cooling works on the inverse ratio, loss over gain, and uses the same limit form as
            ' heating.
            Dim lambda_lim As Double = (1 + tau_a) / tau_a
            Dim lambda_ratio(12) As Double
            For month As Integer = 1 To 12
                lambda_ratio(month) = 1 / gamma(month)
            Next
            Dim lambda_mean(12) As Double
            lambda_mean(0) = (lambda_ratio(1) + lambda_ratio(12)) * 0.5
            For month As Integer = 1 To 11
                lambda_mean(month) = (lambda_ratio(month) + lambda_ratio(month + 1)) * 0.5
            Next
            lambda_mean(12) = (lambda_ratio(12) + lambda_ratio(1)) * 0.5

            Dim lambda_min(12) As Double
            Dim lambda_max(12) As Double
            Dim check_min(12) As String
            Dim check_max(12) As String
            Dim V1(12) As Double
            Dim V2(12) As Double
            Dim f_season_str(12) As String
            For month As Integer = 1 To 12
                lambda_min(month) = Math.Min(lambda_mean(month - 1), lambda_mean(month))
                lambda_max(month) = Math.Max(lambda_mean(month - 1), lambda_mean(month))
                ' Unlike heating, the cooling checks have no test for negative bounds.
                If lambda_min(month) > lambda_lim Then
                    check_min(month) = "0"
                Else
                    check_min(month) = "MENOR"
                End If
                If lambda_max(month) > lambda_lim Then
                    check_max(month) = "MAIOR"
                Else
                    check_max(month) = "1"
                End If

                V1(month) = 0.5 * (lambda_lim - lambda_min(month)) / (lambda_ratio(month) - lambda_min(month))
                V2(month) = 0.5 + 0.5 * (lambda_lim - lambda_ratio(month)) / (lambda_max(month) - lambda_ratio(month))

                If check_min(month) = "MENOR" Then
                    If check_max(month) = "MAIOR" Then
                        If lambda_ratio(month) > lambda_lim Then
                            f_season_str(month) = V1(month).ToString()
                        Else
                            f_season_str(month) = V2(month).ToString()
                        End If
                    Else
                        f_season_str(month) = "1"
                    End If
                Else
                    f_season_str(month) = "0"
                End If

                ' When both bounds are 0 or below, the cooling factor is forced to 1, the reverse
                ' of heating.
                If lambda_min(month) > 0 Or lambda_max(month) > 0 Then
                    f_season(month) = CDbl(f_season_str(month))
                Else
                    f_season(month) = 1
                End If
            Next
        End If

        ' Fraction of the time the building is in use
        Dim f_usage As Double
        If Mode = "heating" Then
            ' Daily hours fraction times the weekly days fraction. For example, hours 7 to 19 with
            ' 5 days give 0.5·5/7 ≈ 0.357.
            f_usage = (Me.Data.hend_heating - Me.Data.hbeg_heating) / 24 * Me.Data.NbDayworking_heating / 7
        ElseIf Mode = "cooling" Then
            ' Cooling counts only the days per week.
            f_usage = Me.Data.NbDayworking_cooling / 7
        End If

        ' Reduction factor for intermittency
        Dim a_red(12) As Double
        For month As Integer = 1 To 12
            ' a_red is clamped between f_usage and 1. For example, bred 3, Tau0 15, gamma 0.5,
            ' f_usage 0.357 and Tau 50 give 1 − 22.5·0.643/50 ≈ 0.711.
            If 1 - bred * Tau0 * gamma(month) * (1 - f_usage) / Tau < f_usage Then
                a_red(month) = f_usage
            ElseIf 1 - bred * Tau0 * gamma(month) * (1 - f_usage) / Tau > 1 Then
                a_red(month) = 1
            Else
                a_red(month) = 1 - bred * Tau0 * gamma(month) * (1 - f_usage) / Tau
            End If
        Next

        ' Energy need, delivered and primary energy
        If Mode = "heating" Then
            ResultHeating.Qnd = 0
            For month As Integer = 1 To 12
                ' Losses minus utilized gains, floored at 0, then scaled by intermittency and
                ' season. Qnd sums the twelve months.
                ResultHeating.Qmonth(month) = a_red(month) * Math.Max(0, Qht(month) - Math.Max(0, eta_gn(month)) * Qgn(month)) * f_season(month)
                ResultHeating.Qnd = ResultHeating.Qnd + ResultHeating.Qmonth(month)
            Next
            ' An efficiency of 0 gives 0 delivered energy and 0 primary energy instead of a
            ' division.
            If etaefficiency_system = 0 Then
                ResultHeating.Qdelivered = 0
            Else
                ResultHeating.Qdelivered = ResultHeating.Qnd / etaefficiency_system
            End If
            ResultHeating.Qprim = ResultHeating.Qdelivered * kenergytype
        ElseIf Mode = "cooling" Then
            ResultCooling.Qnd = 0
            For month As Integer = 1 To 12
                ' Cooling swaps the roles: gains minus utilized losses.
                ResultCooling.Qmonth(month) = a_red(month) * Math.Max(0, Qgn(month) - Math.Max(0, eta_gn(month)) * Qht(month)) * f_season(month)
                ResultCooling.Qnd = ResultCooling.Qnd + ResultCooling.Qmonth(month)
            Next
            If etaefficiency_system = 0 Then
                ResultCooling.Qdelivered = 0
            Else
                ResultCooling.Qdelivered = ResultCooling.Qnd / etaefficiency_system
            End If
            ResultCooling.Qprim = ResultCooling.Qdelivered * kenergytype
        End If

    End Sub
    ''' <summary>
    ''' Yearly hot-water need from conditioned area, temperature lift and days. CalculEnergyDHW
    ''' reads only Data.
    ''' </summary>
    Sub CalculEnergyDHW()
        Dim SA As Double
        ' Areas above 30 use the logarithmic formula; 30 or less, including exactly 30, uses the
        ' constant Z.
        If Me.Data.Aconditionedarea > 30 Then
            SA = (Me.Data.X * Math.Log(Me.Data.Aconditionedarea) - Me.Data.Y) / Me.Data.Aconditionedarea
        Else
            SA = Me.Data.Z
        End If
        Dim DA As Double
        ' Above 30 the area cancels, so V = X·ln(A) − Y.
        Dim V As Double = SA * Me.Data.Aconditionedarea
        DA = Me.Data.thetaw_t - Me.Data.thetaw_outside
        ' Index 0 is cleared so that Sum covers only the twelve months.
        Me.Qw(0) = 0
        For month As Integer = 1 To 12
            ' For example, V 100, DA 45 and 30 days give 1.16167·0.1·45·30 ≈ 156.8.
            Me.Qw(month) = 1.1616666666666668 * V / 1000 * DA * Me.Data.MonthDay(month)
        Next
        Me.QDHW_nd = Me.Qw.Sum()
        If Me.Data.etaDHWefficiency = 0 Then
            Me.QDHW_delivered = 0
        Else
            ' The need is first reduced by the DHWenergyreduction fraction, then divided by the
            ' efficiency. An efficiency of 0 gives 0 delivered energy and 0 primary energy.
            Me.QDHW_delivered = Me.QDHW_nd * (1 - Me.Data.DHWenergyreduction) / Me.Data.etaDHWefficiency
        End If
        Me.QDHW_prim = Me.QDHW_delivered * Me.Data.kenergyDHWValue
    End Sub

End Class
