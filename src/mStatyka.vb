''' <summary>
''' Checks a reinforced ring beam (wieniec) over a wall opening, together with the wall above it,
''' for bending, shear, cracking and deflection. SetVariablesSI reads geometry, loads and switches
''' from the input set ds into module fields in metres and newtons, and reads the wall and beam
''' capacities from the result set rds. Run calls it first, then derives design and characteristic
''' loads and moments for load case A or B, and writes each into rds tables and the verdicts into
''' labels on frmMain. Run then computes creep-adjusted stiffness, the section properties before and
''' after cracking, the cracking moment, a deflection-limited moment found through repeated calls to
''' ugięcie, and the crack width. Every step passes values to the next through shared module fields,
''' so the order of steps inside Run matters.
''' </summary>
Module mStatyka
    ''' <summary>
    ''' Taken from Savedata row 3. When false, the beam's ULS capacities are zeroed in
    ''' SetVariablesSI, and its SLS capacities are zeroed near the end of Run.
    ''' </summary>
    Dim WspWieńca As Boolean
    ''' <summary>
    ''' When true, Run forces load case A whatever the geometry gives.
    ''' </summary>
    Dim RozkładProstokątny As Boolean
    ''' <summary>
    ''' When true, the wall's ULS and SLS capacities are cut to 75%.
    ''' </summary>
    Dim RedukcjaNośności As Boolean
    Dim gr As Double 'Grubość ściany [m]
    Dim l As Double 'Długość wieńca [m]
    Dim l0 As Double 'Rozpiętość otworu w stropie [m]
    Dim h0 As Double 'Wysokośc otworu w stropie [m]
    Dim h1 As Double 'Wysokość ściany[m]
    Dim h2 As Double 'Wysokość nadproża ponad otworem [m]
    Dim b As Double 'Szerokość wieńca [m]
    Dim h As Double 'Wysokośc przekroju wieńca [m]
    Dim hn As Double 'Zmniejszenie nośności ściany wieńcem [m]
    Dim a1 As Double ' Zasięg prostokąta ściskania w wieńcu
    Dim As1 As Double 'Pole przekroju zbrojenia wieńca
    Dim leff As Double 'Obliczeniowa rozpiętość wieńca [m]
    Dim l1 As Double 'Rozpiętość stropu nr 1 [m]
    Dim l2 As Double 'Rozpiętość stropu nr 2 [m]
    Dim c As Double 'Otulina zbrojenia [m]
    Dim fi_d As Double 'średnica pręta podłużnego [m]
    Dim qsck As Double 'Obciążenie charakterystyczne + ściana jutro poddasze [N/m]
    Dim qsk1d As Double 'Obciążenie charakterystyczne stałe stropu 1 [N/m]
    Dim qsk1l As Double 'Obciążenie charakterystyczne zmienne stropu 1 [N/m]
    Dim qsk2d As Double 'Obciążenie charakterystyczne stałe stropu 2 [N/m]
    Dim qsk2l As Double 'Obciążenie charakterystyczne zmienne stropu 2 [N/m]
    Dim qdk As Double 'Obciążenie charakterystyczne stałe dachu [N/m]
    Dim qdd As Double 'Obciążenie charakterystyczne zmienne stałe dachu [N/m]
    Const ɣd As Double = 1.35 'Wpółczynnik obciążeń stałych
    Const ɣl As Double = 1.5 'Wpółczynnik obciążeń zmiennych
    Const ɣs As Double = 1.15 'Wpółczynnik pracy betonu
    ''' <summary>
    ''' Holds either "A" or "B". It is chosen in Run and decides both the design and the
    ''' characteristic load formulas.
    ''' </summary>
    Dim Przypadek As String
    Dim qd_sc As Double 'Obciążenie obliczeniowe przyścienne
    Dim qd_s As Double 'Obciążenie obliczeniowe stropowe
    Dim qd_npr As Double 'Obciążenie obliczeniowe od nadproża
    Dim qd_d As Double 'Obciążenie obliczeniowe od dachu
    Dim Msd As Double 'Moment obliczeniowy
    Dim Msd_sc As Double 'Moment obliczeniowy od obciążeń przyściennych
    Dim Msd_s As Double 'Moment obliczeniowy od obciążeń stropowych
    Dim Msd_d As Double 'Moment obliczeniowy od obciążeń dachowych
    Dim Msd_npr As Double ' Moment obliczeniowy od ciężaru nadproża
    Dim Vsd As Double 'Siła obliczeniowa
    Dim Mrd As Double 'Nośność obliczeniowa przekroju na zginanie
    Dim Mrd_w As Double 'Nośność obliczeniowa przekroju wieńca na zginanie
    Dim Vrd_w As Double 'Nośność obliczeniowa przekroju wieńca na ścinanie
    Dim Vrd_n As Double 'Nośność obliczeniowa przekroju ściany na ścinanie
    Dim Vrd As Double 'Nośność obliczeniowa przekroju na ścinanie
    Dim katrys As String 'Kąt rysy(pozioma/ukośna)
    Dim Beton As String 'Marka betonu, z którego wykonany jest wieniec
    Dim qk_sc As Double 'Obciążenie charakterystyczne przyścienne
    Dim qk_s As Double 'Obciążenie charakterystyczne stropowe
    Dim qk_npr As Double 'Obciążenie charakterystyczne od nadproża
    Dim qk_d As Double 'Obciążenie charakterystyczne od dachu
    Dim Msk As Double 'Moment charakterystyczny
    Dim Msk_sc As Double 'Moment charakterystyczny od obciążeń przyściennych
    Dim Msk_s As Double 'Moment charakterytyczny od obciążeń stropowych
    Dim Msk_d As Double 'Moment charakterytyczny od obciążeń dachowych
    Dim Msk_npr As Double 'Moment charakterystyczny od ciężaru nadproża
    Dim Mrk As Double 'Nośność charakterystyczna przekroju
    Dim Mka_n As Double 'Nośność charakterystyczna przekroju ściany
    Dim Mka_w As Double 'Nośność charakterystyczna przekroju wieńca
    Dim Mrd_n As Double 'Nośność obliczeniowa przekroju ściany na zginanie
    Dim Mcr_n As Double 'Moment zarysowania ściany
    Dim Mcr_w As Double 'Moment zarysowania wieńca
    Dim ULS1, ULS2 As Double 'Wykorzystanie górnicy nośności przekroju
    Dim SLS1 As Double 'Wykorzystanie górnicy nośności przekroju

    ''' <summary>
    ''' Fills the module fields from fixed row indices of the named tables, so any reordering of
    ''' those rows changes what is read. Run depends on these fields, and every call overwrites
    ''' them.
    ''' </summary>
    Public Sub SetVariablesSI()
        WspWieńca = CBool(ds.Tables("Savedata").Rows(3).Item(1))
        RozkładProstokątny = CBool(ds.Tables("Savedata").Rows(4).Item(1))
        RedukcjaNośności = CBool(ds.Tables("Savedata").Rows(5).Item(1))
        ' Stored in cm and converted to m, as are l, h1, h2, gr, b and h below.
        hn = CDbl(ds.Tables("SBN").Rows(3).Item(1) * 0.01)
        katrys = ds.Tables("SBN").Rows(4).Item(1)
        l = CDbl(ds.Tables("Ściana").Rows(0).Item(1) * 0.01)
        h1 = CDbl(ds.Tables("Ściana").Rows(1).Item(1) * 0.01)
        h2 = CDbl(ds.Tables("Ściana").Rows(2).Item(1) * 0.01)
        gr = CDbl(ds.Tables("Ściana").Rows(3).Item(1) * 0.01)
        ' Stored in kN and converted to N.
        qsck = CDbl(ds.Tables("Ściana").Rows(4).Item(1) * 1000.0#)
        ' Taken without scaling, unlike the other lengths, so this table must hold the span in
        ' metres already.
        l1 = CDbl(ds.Tables("Strop").Rows(1).Item(1))
        qsk1d = CDbl(ds.Tables("Strop").Rows(2).Item(1) * 1000.0#)
        qsk1l = CDbl(ds.Tables("Strop").Rows(3).Item(1) * 1000.0#)
        l2 = CDbl(ds.Tables("Strop").Rows(4).Item(1))
        qsk2d = CDbl(ds.Tables("Strop").Rows(5).Item(1) * 1000.0#)
        qsk2l = CDbl(ds.Tables("Strop").Rows(6).Item(1) * 1000.0#)
        b = CDbl(ds.Tables("Wieniec").Rows(2).Item(1) * 0.01)
        h = CDbl(ds.Tables("Wieniec").Rows(3).Item(1) * 0.01)
        ' Stored in mm and converted to m, as are fi_d and a1.
        c = CDbl(ds.Tables("Wieniec").Rows(5).Item(1) * 0.001)
        fi_d = CDbl(ds.Tables("Wieniec").Rows(7).Item(1) * 0.001)
        a1 = CDbl(ds.Tables("Wieniec").Rows(11).Item(1) * 0.001)
        ' Stored in cm² and converted to m².
        As1 = CDbl(ds.Tables("Wieniec").Rows(12).Item(1) * 0.0001)
        Beton = ds.Tables("Wieniec").Rows(10).Item(1)
        qk_d = CDbl(ds.Tables("Dach").Rows(0).Item(1) * 1000.0#)
        qd_d = CDbl(ds.Tables("Dach").Rows(1).Item(1) * 1000.0#)
        ' The cut to 75% applies only to the wall part, so Mrd_n = 40 becomes 30 while Mrd_w is
        ' untouched.
        If RedukcjaNośności Then
            Mrd_n = 0.75 * rds.Tables("ULS SBN").Rows(0).Item(1)
            Vrd_n = 0.75 * rds.Tables("ULS SBN").Rows(1).Item(1)
        Else
            Mrd_n = rds.Tables("ULS SBN").Rows(0).Item(1)
            Vrd_n = rds.Tables("ULS SBN").Rows(1).Item(1)
        End If
        ' Without beam cooperation the beam adds nothing to the sums Mrd and Vrd in Run.
        If WspWieńca Then
            Mrd_w = rds.Tables("ULS Wieniec").Rows(0).Item(1)
            Vrd_w = rds.Tables("ULS Wieniec").Rows(1).Item(1)
        Else
            Mrd_w = 0.0#
            Vrd_w = 0.0#
        End If
    End Sub

    ''' <summary>
    ''' Computes loads in N/m and moments in N·m, and writes each to the tables in kN or kNm rounded
    ''' to 2 decimals. The module fields keep the unrounded values until the ULS check rounds Msd
    ''' and Vsd.
    ''' </summary>
    Public Sub Run()
        SetVariablesSI()
        ' The effective span is the clear length scaled by 1.05. It is written to the table in cm.
        leff = 1.05 * l
        rds.Tables("Przypadek obciążenia").Rows(0).Item(1) = leff * 100.0#
        ' The wall height left above the opening once the ring beam depth is taken off.
        h0 = h1 - hn
        ' Span left between two 60° lines rising over h0, each covering h0/√3 horizontally. For
        ' example, leff 2.10 m and h0 0.90 m give l0 = 2.10 − 1.04 = 1.06 m. When the lines meet
        ' below the floor, no span is left and l0 is 0. l0 is used only by the case B floor moment.
        l0 = System.Math.Max(0.0#, leff - 2 * (h0 / (System.Math.Sqrt(3.0#))))
        ' Compares the wall height above the beam with the height of an equilateral triangle over
        ' leff. For example, with leff 2.10 m the limit is 1.819 m, and h0 0.90, h2 0.50, h 0.24
        ' sum to 1.64 m, which gives case A.
        If (h0 + h2 + h < leff * (System.Math.Sqrt(3.0#)) / 2.0#) Then Przypadek = "A" Else Przypadek = "B"
        If RozkładProstokątny Then Przypadek = "A" Else ' W tej wersji program oblicza przy przyjęciu obciążeń jako rozkładu prostokątnego
        rds.Tables("Przypadek obciążenia").Rows(1).Item(1) = Przypadek
        Select Case Przypadek

            Case "A"
                rds.Tables("Obciążenia obliczeniowe").Rows(0).Item(1) = System.Math.Round(qd_d * 0.001, 2)
                ' In case A the full band of wall above the beam, h0 + h2 high, bears on it.
                qd_sc = (h0 + h2) * qsck * ɣd
                rds.Tables("Obciążenia obliczeniowe").Rows(1).Item(1) = System.Math.Round(qd_sc * 0.001, 2)
                ' Each floor sends half its span to the beam, with permanent loads factored by
                ' 1.35 and variable loads by 1.5. The beam's own weight, from b·h, is added last.
                qd_s = l1 * (qsk1d * ɣd + qsk1l * ɣl) / 2 + l2 * (qsk2d * ɣd + qsk2l * ɣl) / 2 + b * h * 25 * 1000.0# * ɣd
                rds.Tables("Obciążenia obliczeniowe").Rows(2).Item(1) = System.Math.Round(qd_s * 0.001, 2)
                qd_npr = hn * gr * 28.0# * 1000.0# * ɣd
                rds.Tables("Obciążenia obliczeniowe").Rows(3).Item(1) = System.Math.Round(qd_npr * 0.001, 2)
                ' Roof and floor loads use leff²/10 and the wall and lintel loads use leff²/8. For
                ' example, 10 kN/m on 2.10 m gives 4.41 kNm over 10 and 5.51 kNm over 8.
                Msd_d = (qd_d * (leff ^ 2)) / 10.0#
                rds.Tables("Momenty obliczeniowe").Rows(0).Item(1) = System.Math.Round(Msd_d * 0.001, 2)
                Msd_sc = (qd_sc * (leff ^ 2)) / 8.0#
                rds.Tables("Momenty obliczeniowe").Rows(1).Item(1) = System.Math.Round(Msd_sc * 0.001, 2)
                Msd_s = (qd_s * (leff ^ 2)) / 10.0#
                rds.Tables("Momenty obliczeniowe").Rows(2).Item(1) = System.Math.Round(Msd_s * 0.001, 2)
                Msd_npr = (qd_npr * (leff ^ 2)) / 8.0#
                rds.Tables("Momenty obliczeniowe").Rows(3).Item(1) = System.Math.Round(Msd_npr * 0.001, 2)
                Msd = Msd_sc + Msd_s + Msd_d + Msd_npr
                rds.Tables("ULS").Rows(0).Item(1) = System.Math.Round(Msd * 0.001, 2)
                ' The support shear is half of the total load over leff. For example, 20 kN/m over
                ' 2.10 m gives 21 kN.
                Vsd = (qd_sc + qd_s + qd_npr + qd_d) * leff / 2.0#
                rds.Tables("ULS").Rows(1).Item(1) = System.Math.Round(Vsd * 0.001, 2)

            Case "B"
                rds.Tables("Obciążenia obliczeniowe").Rows(0).Item(1) = System.Math.Round(qd_d * 0.001, 2)
                ' In case B the wall load is capped at the triangle height leff·√3/2 instead of
                ' the actual wall height.
                qd_sc = leff * (System.Math.Sqrt(3.0#)) / 2 * qsck * ɣd
                rds.Tables("Obciążenia obliczeniowe").Rows(1).Item(1) = System.Math.Round(qd_sc * 0.001, 2)
                qd_s = l1 * (qsk1d * ɣd + qsk1l * ɣl) / 2 + l2 * (qsk2d * ɣd + qsk2l * ɣl) / 2 + b * h * 25 * 1000.0# * ɣd
                rds.Tables("Obciążenia obliczeniowe").Rows(2).Item(1) = System.Math.Round(qd_s * 0.001, 2)
                ' Multiplies hn by the beam width b, where case A uses the wall thickness gr.
                qd_npr = hn * b * 28.0# * 1000.0# * ɣd
                rds.Tables("Obciążenia obliczeniowe").Rows(3).Item(1) = System.Math.Round(qd_npr * 0.001, 2)
                ' In case B the roof moment is written as zero and left out of Msd, though qd_d
                ' still enters Vsd.
                rds.Tables("Momenty obliczeniowe").Rows(0).Item(1) = System.Math.Round(0, 2)
                Msd_sc = qd_sc * (leff ^ 2) / 12.0#
                rds.Tables("Momenty obliczeniowe").Rows(1).Item(1) = System.Math.Round(Msd_sc * 0.001, 2)
                ' Uses the span l0 left between the 60° lines times leff, so the floor moment
                ' falls to zero when l0 is 0.
                Msd_s = qd_s * l0 * leff / 8.0#
                rds.Tables("Momenty obliczeniowe").Rows(2).Item(1) = System.Math.Round(Msd_s * 0.001, 2)
                Msd_npr = qd_npr * (leff ^ 2) / 8.0#
                rds.Tables("Momenty obliczeniowe").Rows(3).Item(1) = System.Math.Round(Msd_npr * 0.001, 2)
                Msd = Msd_sc + Msd_s + Msd_npr
                rds.Tables("ULS").Rows(0).Item(1) = System.Math.Round(Msd * 0.001, 2)
                ' Only half of the capped wall load counts toward the shear in case B.
                Vsd = (0.5 * qd_sc + qd_s + qd_npr + qd_d) * leff / 2.0#
                rds.Tables("ULS").Rows(1).Item(1) = System.Math.Round(Vsd * 0.001, 2)
        End Select

        Mrd = Mrd_n + Mrd_w
        Vrd = Vrd_n + Vrd_w

        ' The utilisations use the unrounded moment and shear in kN units. A zero capacity sum
        ' gives Infinity or NaN under Double division, not an exception.
        ULS1 = Msd * 0.001 / (Mrd_n + Mrd_w) * 100.0#
        ULS2 = Vsd * 0.001 / (Vrd_n + Vrd_w) * 100.0#
        ' Rounding comes after the ratios so the percentages are not skewed. The label comparisons
        ' below use these rounded values.
        Msd = System.Math.Round(Msd * 0.001, 2)
        Vsd = System.Math.Round(Vsd * 0.001, 2)
        Mrd_n = System.Math.Round(Mrd_n, 2)
        Mrd_w = System.Math.Round(Mrd_w, 2)
        Mrd = System.Math.Round(Mrd, 2)
        ULS1 = System.Math.Round(ULS1, 0)
        ULS2 = System.Math.Round(ULS2, 0)

        ' A blue label means the capacity exceeds the demand. Equality falls to the red branch.
        If Msd < Mrd_n + Mrd_w Then
            frmMain.Label18.ForeColor = System.Drawing.Color.Blue
            frmMain.Label18.Text = "Mrd,n + Mrd,w = " + Format(Mrd_n, "0.00") + " + " + Mrd_w.ToString + " = " + Mrd.ToString + " kNm" + " > Msd = " + Msd.ToString + " kNm (" + ULS1.ToString + "%)"
        Else
            frmMain.Label18.ForeColor = System.Drawing.Color.Red
            frmMain.Label18.Text = "Mrd,n + Mrd,w = " + Format(Mrd_n, "0.00") + " + " + Mrd_w.ToString + " = " + Mrd.ToString + " kNm" + " < Msd = " + Msd.ToString + " kNm (" + ULS1.ToString + "%)"
        End If

        If Vsd < Vrd_n + Vrd_w Then
            frmMain.Label19.ForeColor = System.Drawing.Color.Blue
            frmMain.Label19.Text = "Vrd,n + Vrd,w = " + Format(Vrd_n, "0.00") + " + " + Vrd_w.ToString + " = " + Vrd.ToString + " kNm" + " > Vsd = " + Vsd.ToString + " kNm (" + ULS2.ToString + "%)"
        Else
            frmMain.Label19.ForeColor = System.Drawing.Color.Red
            frmMain.Label19.Text = "Vrd,n + Vrd,w = " + Format(Vrd_n, "0.00") + " + " + Vrd_w.ToString + " = " + Vrd.ToString + " kNm" + " < Vsd = " + Vsd.ToString + " kNm (" + ULS2.ToString + "%)"
        End If

        Select Case Przypadek

            Case "A"
                rds.Tables("Obciążenia charakterysytyczne").Rows(0).Item(1) = System.Math.Round(qk_d * 0.001, 2)
                ' Characteristic loads drop the partial factors and take floor variable loads at
                ' 0.35 of their value. Otherwise they follow the same case split as the design
                ' loads.
                qk_sc = (h0 + h2) * qsck
                rds.Tables("Obciążenia charakterysytyczne").Rows(1).Item(1) = System.Math.Round(qk_sc * 0.001, 2)
                qk_s = l1 * (qsk1d + qsk1l * 0.35) / 2 + l2 * (qsk2d + qsk2l * 0.35) / 2 + b * h * 25 * 1000.0#
                rds.Tables("Obciążenia charakterysytyczne").Rows(2).Item(1) = System.Math.Round(qk_s * 0.001, 2)
                qk_npr = hn * gr * 28.0# * 1000.0#
                rds.Tables("Obciążenia charakterysytyczne").Rows(3).Item(1) = System.Math.Round(qk_npr * 0.001, 2)
                Msk_d = (qk_d * (leff ^ 2)) / 10.0#
                rds.Tables("Momenty charakterystyczne").Rows(0).Item(1) = System.Math.Round(Msk_d * 0.001, 2)
                Msk_sc = (qk_sc * (leff ^ 2)) / 8.0#
                rds.Tables("Momenty charakterystyczne").Rows(1).Item(1) = System.Math.Round(Msk_sc * 0.001, 2)
                Msk_s = (qk_s * (leff ^ 2)) / 10.0#
                rds.Tables("Momenty charakterystyczne").Rows(2).Item(1) = System.Math.Round(Msk_s * 0.001, 2)
                Msk_npr = (qk_npr * (leff ^ 2)) / 8.0#
                rds.Tables("Momenty charakterystyczne").Rows(3).Item(1) = System.Math.Round(Msk_npr * 0.001, 2)
                Msk = Msk_sc + Msk_s + Msk_d + Msk_npr
                rds.Tables("SLS").Rows(0).Item(1) = System.Math.Round(Msk * 0.001, 2)

            Case "B"
                rds.Tables("Obciążenia charakterysytyczne").Rows(0).Item(1) = System.Math.Round(qk_d * 0.001, 2)
                qk_sc = leff * (System.Math.Sqrt(3.0#)) / 2 * qsck
                rds.Tables("Obciążenia charakterysytyczne").Rows(1).Item(1) = System.Math.Round(qk_sc * 0.001, 2)
                qk_s = l1 * (qsk1d + qsk1l * 0.35) / 2 + l2 * (qsk2d + qsk2l * 0.35) / 2 + b * h * 25 * 1000.0#
                rds.Tables("Obciążenia charakterysytyczne").Rows(2).Item(1) = System.Math.Round(qk_s * 0.001, 2)
                qk_npr = hn * b * 28.0# * 1000.0#
                rds.Tables("Obciążenia charakterysytyczne").Rows(3).Item(1) = System.Math.Round(qk_npr * 0.001, 2)
                rds.Tables("Momenty charakterystyczne").Rows(0).Item(1) = System.Math.Round(0, 2)
                Msk_sc = qk_sc * (leff ^ 2) / 12.0#
                rds.Tables("Momenty charakterystyczne").Rows(1).Item(1) = System.Math.Round(Msk_sc * 0.001, 2)
                Msk_s = qk_s * l0 * leff / 8.0#
                rds.Tables("Momenty charakterystyczne").Rows(2).Item(1) = System.Math.Round(Msk_s * 0.001, 2)
                Msk_npr = qk_npr * (leff ^ 2) / 8.0#
                rds.Tables("Momenty charakterystyczne").Rows(3).Item(1) = System.Math.Round(Msk_npr * 0.001, 2)
                Msk = Msk_sc + Msk_s + Msk_npr
                rds.Tables("SLS").Rows(0).Item(1) = System.Math.Round(Msk * 0.001, 2)

        End Select

        ' The grade's tensile value is scaled by 10^6 for the stress work that follows. The table
        ' gets it scaled back.
        Dim fctm As Double = Beton_fctm(Beton) * 1000000.0#

        '***************************************************************
        '*            Obliczenie wpływu reologicznego                  *
        '***************************************************************
        rds.Tables("wpływ reologiczny").Rows(0).Item(1) = fctm * 0.000001
        Dim Acs As Double = b * h
        rds.Tables("wpływ reologiczny").Rows(1).Item(1) = Acs * 10000
        Dim us As Double = 2 * (b + h)
        rds.Tables("wpływ reologiczny").Rows(2).Item(1) = us * 100
        ' The notional size is twice the area over the perimeter. For example, b 0.25 and h 0.24
        ' give 0.06 / 0.98 = 0.122 m, written as 122.
        Dim U As Double = 2 * Acs / us
        rds.Tables("wpływ reologiczny").Rows(3).Item(1) = System.Math.Round(U * 1000.0#, 0)
        Dim Fi_h As Double = Beton_pelzanie(Beton, U)
        rds.Tables("wpływ reologiczny").Rows(4).Item(1) = Fi_h
        Dim Ecm As Double = Beton_Ecm(Beton)
        rds.Tables("wpływ reologiczny").Rows(5).Item(1) = Ecm
        Dim Es As Double = 205000000000.0#
        rds.Tables("wpływ reologiczny").Rows(6).Item(1) = Es * 0.000000001
        ' Divides the modulus by 1 + creep coefficient and scales it to Pa. For example, 30 with a
        ' coefficient of 2 gives 1.0e10 Pa, so alfat = 205e9 / 1e10 = 20.5.
        Dim ecmt As Double = (Ecm / (1 + Fi_h)) * 1000000000
        rds.Tables("wpływ reologiczny").Rows(7).Item(1) = System.Math.Round(ecmt * 0.000000001, 2)
        Dim alfat As Double = Es / ecmt
        rds.Tables("wpływ reologiczny").Rows(8).Item(1) = alfat

        '***************************************************************
        '*      Charakterystyki geometryczne wieńca w fazach           *
        '***************************************************************
        Dim d As Double = h - a1
        'Faza pierwsza
        Dim Sc1 As Double = (0.5 * b * (h ^ 2) + alfat * (As1 * d)) / (b * h + alfat * As1)
        rds.Tables("charakterystyki przekroju w fazie pierwszej").Rows(0).Item(1) = System.Math.Round(Sc1, 3)
        ' The concrete's own inertia is moved by the parallel-axis term, and the steel term is
        ' added about the same centroid.
        Dim I1 As Double = ((b * (h ^ 3)) / 12.0#) + (b * h * System.Math.Pow((Sc1 - (h / 2)), 2)) + (alfat * As1 * System.Math.Pow((d - Sc1), 2.0#))
        rds.Tables("charakterystyki przekroju w fazie pierwszej").Rows(1).Item(1) = System.Math.Round(I1, 8)
        'Faza druga
        Dim mi1 As Double = As1 / (b * d)
        ' Neutral-axis depth of the cracked section, from the quadratic in the ratio alfat·mi1,
        ' scaled by d.
        Dim Xc As Double = (System.Math.Sqrt(((alfat * mi1) ^ 2) + (2 * (alfat * mi1))) - alfat * mi1) * d
        rds.Tables("charakterystyki przekroju w fazie drugiej").Rows(0).Item(1) = System.Math.Round(Xc, 3)
        ' Cracked inertia: the concrete in compression above Xc plus the transformed steel below
        ' it.
        Dim I2 As Double = (b * (Xc ^ 3) / 3.0#) + (alfat * As1 * System.Math.Pow((d - Xc), 2.0#))
        rds.Tables("charakterystyki przekroju w fazie drugiej").Rows(1).Item(1) = System.Math.Round(I2, 8)

        '***************************************************************
        '*                     Moment rysujący                         *
        '***************************************************************
        Dim w As Double = I1 / (h - Sc1)
        rds.Tables("moment rysujący").Rows(0).Item(1) = System.Math.Round(w, 8)
        Dim M_cr_w As Double = w * fctm
        rds.Tables("moment rysujący").Rows(1).Item(1) = System.Math.Round(M_cr_w * 0.001, 2)
        ' The same cracking moment also goes into SLS row 3, which is read back below as Mcr_w.
        rds.Tables("SLS").Rows(3).Item(1) = System.Math.Round(M_cr_w * 0.001, 2)

        '***************************************************************
        '*                   Obliczenie ugięcia wieńca                 *
        '***************************************************************
        Dim fu As Double = leff / 250.0#
        rds.Tables("obliczenie ugięcia wieńca").Rows(0).Item(1) = System.Math.Round(fu * 100.0#, 2)
        Dim ak_w As Double = 0.08680555555555555
        rds.Tables("obliczenie ugięcia wieńca").Rows(1).Item(1) = System.Math.Round(ak_w, 3)
        ' Starting moment of the search in N·m. fu_w begins at 0, so the first loop runs whenever
        ' fu is positive.
        Dim Mskw As Double = 1000.0#
        Dim fu_w As Double
        ' Steps up by 1000 N·m until the deflection reaches the limit. Mskw is raised after each
        ' evaluation, so it leaves the loop one step above the last moment tried.
        While (fu_w < fu)
            fu_w = ugięcie(ak_w, Mskw, I1, I2, ecmt, M_cr_w)
            Mskw = Mskw + 1000.0#
        End While
        ' Steps back down by 100 N·m until the deflection drops to the limit or below. Each call
        ' also rewrites rows 2 to 5 of the deflection table with the values for the moment just
        ' tried.
        While (fu_w > fu)
            fu_w = ugięcie(ak_w, Mskw, I1, I2, ecmt, M_cr_w)
            Mskw = Mskw - 100.0#
        End While
        rds.Tables("SLS").Rows(4).Item(1) = System.Math.Round(Mskw * 0.001, 3)

        ' SLS rows 1 and 2 are read as the table holds them, while rows 3 and 4 were written just
        ' above rounded to 2 and 3 decimals. All four are converted from kNm to N·m.
        Mcr_n = rds.Tables("SLS").Rows(1).Item(1) * 1000.0#
        Mka_n = rds.Tables("SLS").Rows(2).Item(1) * 1000.0#
        Mcr_w = rds.Tables("SLS").Rows(3).Item(1) * 1000.0#
        Mka_w = rds.Tables("SLS").Rows(4).Item(1) * 1000.0#
        ' The 75% cut applies only to the wall values, matching the ULS cut in SetVariablesSI.
        If RedukcjaNośności Then
            Mcr_n = 0.75 * rds.Tables("SLS").Rows(1).Item(1) * 1000.0#
            Mka_n = 0.75 * rds.Tables("SLS").Rows(2).Item(1) * 1000.0#
        Else
        End If

        '***************************************************************
        '*                   Obliczenie zarysowania wieńca             *
        '***************************************************************
        Dim szc1 As Double = (alfat * Mka_w) / I2 * (d - Xc)
        rds.Tables("obliczenie zarysowania wieńca").Rows(0).Item(1) = System.Math.Round(szc1 * 0.000001, 0)
        ' The effective tension area is the smaller of these two candidate areas, both based on
        ' width b.
        Dim sk_a1 As Double = b * 2.5 * (h - d)
        rds.Tables("obliczenie zarysowania wieńca").Rows(1).Item(1) = System.Math.Round(sk_a1 * 10000, 0)
        Dim sk_a2 As Double = b * ((h - Sc1) / 3.0#)
        rds.Tables("obliczenie zarysowania wieńca").Rows(2).Item(1) = System.Math.Round(sk_a2 * 10000, 0)
        Dim sk As Double = System.Math.Min(sk_a1, sk_a2)
        rds.Tables("obliczenie zarysowania wieńca").Rows(3).Item(1) = System.Math.Round(sk * 10000, 0)
        Dim ros_a As Double = As1 / sk
        rds.Tables("obliczenie zarysowania wieńca").Rows(4).Item(1) = System.Math.Round(ros_a, 3)
        ' The mean crack spacing grows with cover c and with bar diameter over the reinforcement
        ' ratio. For example, c 0.03, fi_d 0.012 and ros_a 0.02 give 0.102 + 0.102 = 0.204 m,
        ' written as 204.
        Dim sr_m As Double = 3.4 * c + 0.17 * (fi_d / ros_a)
        rds.Tables("obliczenie zarysowania wieńca").Rows(5).Item(1) = System.Math.Round(sr_m * 1000, 0)
        ' Falls toward 1 as Mka_w exceeds the cracking moment. For example, a ratio of 0.5 gives
        ' 0.875.
        Dim Alfa_2 As Double = 1.0# - 0.5 * System.Math.Pow((M_cr_w / Mka_w), 2.0#)
        Dim epsilon_1 As Double = szc1 * Alfa_2 / Es
        rds.Tables("obliczenie zarysowania wieńca").Rows(6).Item(1) = System.Math.Round(epsilon_1 * 1000.0#, 8)
        Dim epsilon_2 As Double = 0.6 * szc1 / Es
        rds.Tables("obliczenie zarysowania wieńca").Rows(7).Item(1) = System.Math.Round(epsilon_2 * 1000.0#, 8)
        ' The larger of the two steel strains governs.
        Dim epsilon As Double = System.Math.Max(epsilon_1, epsilon_2)
        rds.Tables("obliczenie zarysowania wieńca").Rows(8).Item(1) = System.Math.Round(epsilon * 1000.0#, 8)
        ' Crack width as spacing times strain. It is written in mm.
        Dim sr_max As Double = sr_m * epsilon
        rds.Tables("obliczenie zarysowania wieńca").Rows(9).Item(1) = System.Math.Round(sr_max * 1000.0#, 4)

        ' Cracking and deflection are still computed for the beam, but without cooperation its SLS
        ' capacities count as zero in the sums below.
        If WspWieńca Then
        Else
            Mka_w = 0.0#
            Mcr_w = 0.0#
        End If

        ' The selection "2b" checks against the capacity values. Any other selection checks
        ' against the sum of the cracking moments.
        If frmMain.ComboBox2.Text = "2b" Then

            Mrk = Mka_n + Mka_w
            ' A zero Mrk gives Infinity or NaN under Double division.
            SLS1 = Msk / Mrk * 100.0#
            SLS1 = System.Math.Round(SLS1, 0)
            Select Case Msk <= Mrk
                Case True
                    frmMain.Label21.ForeColor = System.Drawing.Color.Blue
                    frmMain.Label21.Text = "Mka_n + Mka_w = " + Format(Mka_n * 0.001, "0.00") + " + " + Format(Mka_w * 0.001, "0.00") + " = " + Format(Mrk * 0.001, "0.00") + " kNm > Msk= " + Format(Msk * 0.001, "0.00") + " kNm (" + SLS1.ToString + "%)"
                Case False
                    frmMain.Label21.ForeColor = System.Drawing.Color.Red
                    frmMain.Label21.Text = "Mka_n + Mka_w < Msk = " + Format(Mka_n * 0.001, "0.00") + " + " + Format(Mka_w * 0.001, "0.00") + " = " + Format(Mrk * 0.001, "0.00") + " kNm > " + Format(Msk * 0.001, "0.00") + " kNm (" + SLS1.ToString + "%)"
            End Select
        Else
            Mrk = Mcr_n + Mcr_w
            SLS1 = Msk / Mrk * 100.0#
            SLS1 = System.Math.Round(SLS1, 0)
            Select Case Msk <= Mrk
                Case True
                    frmMain.Label21.ForeColor = System.Drawing.Color.Blue
                    frmMain.Label21.Text = "Mcr_n + Mcr_w = " + Format(Mcr_n * 0.001, "0.00") + " + " + Format(Mcr_w * 0.001, "0.00") + " = " + Format(Mrk * 0.001, "0.00") + " kNm > Msk= " + Format(Msk * 0.001, "0.00") + " kNm (" + SLS1.ToString + "%)"
                Case False
                    frmMain.Label21.ForeColor = System.Drawing.Color.Red
                    frmMain.Label21.Text = "Mcr_n + Mcr_w < Msk = " + Format(Mcr_n * 0.001, "0.00") + " + " + Format(Mcr_w * 0.001, "0.00") + " = " + Format(Mrk * 0.001, "0.00") + " kNm > " + Format(Msk * 0.001, "0.00") + " kNm (" + SLS1.ToString + "%)"
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Blends the deflections of the uncracked and cracked sections under a moment and returns the
    ''' result in metres. It reads leff from the module, so Run must set leff before calling it.
    ''' </summary>
    Function ugięcie(ByVal ak As Double, ByVal Mskw As Double, ByVal J1 As Double, ByVal J2 As Double, ByVal Eceff As Double, ByVal Mcr As Double) As Double
        'Obliczenie ugięcia
        Dim fu1 As Double = ak * (Mskw * (leff ^ 2) / (Eceff * J1))
        rds.Tables("obliczenie ugięcia wieńca").Rows(2).Item(1) = System.Math.Round(fu1 * 100.0#, 2)
        Dim fu2 As Double = ak * (Mskw * (leff ^ 2) / (Eceff * J2))
        rds.Tables("obliczenie ugięcia wieńca").Rows(3).Item(1) = System.Math.Round(fu2 * 100.0#, 2)
        ' At Mskw = Mcr this gives 0.5, and it rises toward 1 as the moment grows. For example,
        ' Mcr 10 kNm and Mskw 20 kNm give 0.875, so fu = 0.875·fu2 + 0.125·fu1.
        Dim Alfa_2 As Double = 1.0# - 0.5 * System.Math.Pow((Mcr / Mskw), 2.0#)
        rds.Tables("obliczenie ugięcia wieńca").Rows(4).Item(1) = System.Math.Round(Alfa_2, 2)
        Dim fu As Double = Alfa_2 * fu2 + (1.0# - Alfa_2) * fu1
        rds.Tables("obliczenie ugięcia wieńca").Rows(5).Item(1) = System.Math.Round(fu * 100.0#, 2)
        Return fu
    End Function

End Module
