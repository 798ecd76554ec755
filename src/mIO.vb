' Links the calculator's forms to two DataSets: ds holds the project inputs that are saved to and
' loaded from .sbn XML files, and rds holds computed results shown in the report preview. The
' module constructor builds every table with fixed rows, and all other code addresses values by
' table name or position and by row position, so the row order set there is the layout that files
' and forms depend on. WriteDataSet copies form controls into the tables, and ZapiszPlik or
' ZapiszPlikJako then writes ds as XML. OtworzPlik reads a file back into ds, and ReadDataSet then
' pushes the values onto frmMain, frmWieniec and frmSettings. The shared filename field decides
' whether saving needs a dialog, and OtworzRaport flattens both sets into one grid with a title
' row per table.
Imports System.IO
Imports System.Xml

Public Module mIO
    ''' <summary>
    ''' Path of the project file last opened or saved through a dialog. Nothing means there is no
    ''' path yet, and ZapiszPlik then routes to ZapiszPlikJako.
    ''' </summary>
    Public filename As String
    ''' <summary>
    ''' The only set written to and read from .sbn files. Its tables are added in New in the order
    ''' Savedata, SBN, Ściana, Strop, Dach, Wieniec, so ds.Tables(1) to ds.Tables(5) in OtworzRaport
    ''' are the five input tables and Savedata is left out of the report.
    ''' </summary>
    Public ds As DataSet = New DataSet("BELLAVEX SaveFile")
    ''' <summary>
    ''' Savedata uses a two-column property/value layout. Every other table in both sets uses the
    ''' four columns oznaczenie, wartość, jednostka, opis. In both layouts the value sits in column
    ''' 1, which is why every read and write uses Rows(n)(1).
    ''' </summary>
    Private Table0 As DataTable = New DataTable("Savedata")
    Private Table1 As DataTable = New DataTable("SBN")
    Private Table2 As DataTable = New DataTable("Ściana")
    Private Table3 As DataTable = New DataTable("Strop")
    Private Table4 As DataTable = New DataTable("Dach")
    Private Table5 As DataTable = New DataTable("Wieniec")

    ''' <summary>
    ''' Computed results. No routine here writes them to a file, so they reach the user only through
    ''' the report built in OtworzRaport. WriteDataSet fills just the ULS SBN and ULS Wieniec rows
    ''' and the second and third SLS rows. The other rows keep whatever was last stored in them.
    ''' </summary>
    Public rds As DataSet = New DataSet("BELLAVEX ResultSet")
    Private Table6 As DataTable = New DataTable("Przypadek obciążenia")
    Private Table7 As DataTable = New DataTable("Obciążenia charakterysytyczne")
    Private Table8 As DataTable = New DataTable("Momenty charakterystyczne")
    Private Table9 As DataTable = New DataTable("Obciążenia obliczeniowe")
    Private Table10 As DataTable = New DataTable("Momenty obliczeniowe")
    Private Table11 As DataTable = New DataTable("ULS")
    Private Table12 As DataTable = New DataTable("ULS SBN")
    Private Table13 As DataTable = New DataTable("ULS Wieniec")
    Private Table14 As DataTable = New DataTable("SLS")
    Private Table15 As DataTable = New DataTable("wpływ reologiczny")
    Private Table16 As DataTable = New DataTable("charakterystyki przekroju w fazie pierwszej")
    Private Table17 As DataTable = New DataTable("charakterystyki przekroju w fazie drugiej")
    Private Table18 As DataTable = New DataTable("moment rysujący")
    Private Table19 As DataTable = New DataTable("obliczenie ugięcia wieńca")
    Private Table20 As DataTable = New DataTable("obliczenie zarysowania wieńca")


    ''' <summary>
    ''' In a module, Sub New runs once, before any member of the module is first used. So ds and rds
    ''' already have their tables and rows when WriteDataSet, ReadDataSet or a file load first
    ''' touches them.
    ''' </summary>
    Sub New()
        'savedata
        Table0.Columns.Add("property")
        Table0.Columns.Add("value")
        ' Columns added by name only are String columns. The placeholder 0 here, and every number
        ' or Boolean stored later, is therefore held as text such as "0" or "True".
        Table0.Rows.Add("Wersja pliku zapisu", 0)
        Table0.Rows.Add("Nazwa Inwestycji", 0)
        Table0.Rows.Add("Pozycja Obliczeniowa", 0)
        Table0.Rows.Add("Współpraca wieńca", 0)
        Table0.Rows.Add("Rozkład obciążenia", 0)
        Table0.Rows.Add("Redukcja nośności", 0)

        'SBN
        Table1.Columns.Add("oznaczenie")
        Table1.Columns.Add("wartość")
        Table1.Columns.Add("jednostka")
        Table1.Columns.Add("opis")
        ' Row order is the contract with WriteDataSet and ReadDataSet: row 0 is the beam count, 1
        ' the beam type, 2 the length, 3 the height and 4 the crack resistance class. Adding or
        ' reordering rows shifts every Rows(n) index below and the bold title rows in
        ' OtworzRaport.
        Table1.Rows.Add("n", 0, "szt.", "liczba belek nadprożowych")
        Table1.Rows.Add("typ", 0, "-", "typ strunobetonowej belki nadprożowej")
        Table1.Rows.Add("l", 0, "cm", "fizyczna długość strunobetonowej belki nadprożowej")
        Table1.Rows.Add("hn", 0, "cm", "fizyczna wysokość belki nadprożowej")
        Table1.Rows.Add("kat. rys.", 0, "-", "kategoria rysoodporności 2b: X0, XC; 1b: XD, XS")

        'ściana
        Table2.Columns.Add("oznaczenie")
        Table2.Columns.Add("wartość")
        Table2.Columns.Add("jednostka")
        Table2.Columns.Add("opis")
        Table2.Rows.Add("l", 0, "cm", "rozpiętość otworu w świetle")
        Table2.Rows.Add("h1", 0, "cm", "wysokość ściany do stropu")
        Table2.Rows.Add("h2", 0, "cm", "wysokość ściany nad stropem")
        Table2.Rows.Add("gr", 0, "cm", "grubość ściany")
        Table2.Rows.Add("qsck", 0, "kN/m2", "ciężar ściany")

        'strop
        Table3.Columns.Add("oznaczenie")
        Table3.Columns.Add("wartość")
        Table3.Columns.Add("jednostka")
        Table3.Columns.Add("opis")
        ' WriteDataSet stores the index of the checked floor option (0, 1 or 2) in this row, and
        ' ReadDataSet maps it back onto the three radio buttons.
        Table3.Rows.Add("-", 0, "szt.", "ilość stropów obciążających nadproże")
        Table3.Rows.Add("l1", 0, "m", "rozpietość stropu (trakt 1)")
        Table3.Rows.Add("qsk,1d", 0, "kN/m2", "obciązenie charakterystyczne ze stropu (stałe)")
        Table3.Rows.Add("qsk,1l", 0, "kN/m2", "obciązenie charakterystyczne ze stropu (zmienne)")
        Table3.Rows.Add("l2", 0, "m", "rozpietość stropu (trakt 2)")
        Table3.Rows.Add("qsk,2d", 0, "kN/m2", "obciązenie charakterystyczne ze stropu (stałe)")
        Table3.Rows.Add("qsk,2d", 0, "kN/m2", "obciązenie charakterystyczne ze stropu (zmienne)")

        'dach
        Table4.Columns.Add("oznaczenie")
        Table4.Columns.Add("wartość")
        Table4.Columns.Add("jednostka")
        Table4.Columns.Add("opis")
        Table4.Rows.Add("qk", 0, "kN/m.b.", "obciążenie charakterystyczne z dachu (stałe)")
        Table4.Rows.Add("qd", 0, "kN/m.b.", "obciążenie charakterystyczne z dachu (zmienne)")

        'wieniec
        Table5.Columns.Add("oznaczenie")
        Table5.Columns.Add("wartość")
        Table5.Columns.Add("jednostka")
        Table5.Columns.Add("opis")
        ' Row 0 receives a copy of the cooperation checkbox value from Savedata row 3. Row 3 (h)
        ' holds the total height, which WriteDataSet builds from two text boxes and ReadDataSet
        ' splits again using row 4 (ha).
        Table5.Rows.Add("-", 0, "-", "wyłączona współpraca wieńca True / False")
        Table5.Rows.Add("typ stropu", 0, "-", "0 - Smart/Kanałowy 1 - Teriva/Filigran 2 - Monolitczny")
        Table5.Rows.Add("b", 0, "cm", "szerokość wieńca")
        Table5.Rows.Add("h", 0, "cm", "wysokość wieńca")
        Table5.Rows.Add("ha", 0, "cm", "wysokość opuszczenia wieńca wieńca")
        Table5.Rows.Add("c", 0, "mm", "otulina zbrojenia")
        Table5.Rows.Add("n", 0, "szt.", "ilość wkładek w zbrojeniu dolnym")
        Table5.Rows.Add("fi", 0, "mm", "średnica zbrojenia dolnego")
        Table5.Rows.Add("fi_s", 0, "mm", "średnica strzemion")
        Table5.Rows.Add("f_yk", 0, "MPa", "granica plastyczności stali")
        Table5.Rows.Add("C", 0, "MPa", "klasa betonu")
        Table5.Rows.Add("a1", 0, "mm", "odległość osi zbrojenia głównego od krawędzi przekroju")
        Table5.Rows.Add("As1", 0, "cm2", "pole przekroju zbrojenia głównego")
        Table5.Rows.Add("Mrd", 0, "kNm", "nośność wieńca na zginanie")
        Table5.Rows.Add("Vrd", 0, "kN", "nośnośc wieńca na ścinanie")


        ' The load routines call ds.Clear, which removes rows only, so these tables and columns
        ' stay in place for ReadXml to fill from the file.
        ds.Tables.Add(Table0)
        ds.Tables.Add(Table1)
        ds.Tables.Add(Table2)
        ds.Tables.Add(Table3)
        ds.Tables.Add(Table4)
        ds.Tables.Add(Table5)


        'przypadek obciążenia
        Table6.Columns.Add("oznaczenie")
        Table6.Columns.Add("wartość")
        Table6.Columns.Add("jednostka")
        Table6.Columns.Add("opis")
        Table6.Rows.Add("leff", 0, "cm", "długość efektywna")
        Table6.Rows.Add("obciążenie", 0, "-", "A - rozkład prostokątny; B - rozkłąd trójkątny")

        'obciążenia charakterystyczne
        Table7.Columns.Add("oznaczenie")
        Table7.Columns.Add("wartość")
        Table7.Columns.Add("jednostka")
        Table7.Columns.Add("opis")
        Table7.Rows.Add("qk_d", 0, "kN/m.b.", "obciążenie od reakcji z dachu")
        Table7.Rows.Add("qk_sc", 0, "kN/m.b.", "obciążenie od ciężaru ściany")
        Table7.Rows.Add("qk_s", 0, "kN/m.b.", "obciążenie od ciężaru stropu i wieńca")
        Table7.Rows.Add("qk_npr", 0, "kN/m.b.", "obciążenie od ciężaru własnego nadproża")

        'momenty charakterystyczne
        Table8.Columns.Add("oznaczenie")
        Table8.Columns.Add("wartość")
        Table8.Columns.Add("jednostka")
        Table8.Columns.Add("opis")
        Table8.Rows.Add("Msk_d", 0, "kN/m.b.", "moment od reakcji z dachu")
        Table8.Rows.Add("Msk_sc", 0, "kN/m.b.", "moment od ciężaru ściany")
        Table8.Rows.Add("Msk_s", 0, "kN/m.b.", "moment od ciężaru stropu i wieńca")
        Table8.Rows.Add("Msk_npr", 0, "kN/m.b.", "moment od ciężaru własnego nadproża")

        'obciążenia
        Table9.Columns.Add("oznaczenie")
        Table9.Columns.Add("wartość")
        Table9.Columns.Add("jednostka")
        Table9.Columns.Add("opis")
        Table9.Rows.Add("qd_d", 0, "kN/m.b.", "obciążenie od reakcji z dachu")
        Table9.Rows.Add("qd_sc", 0, "kN/m.b.", "obciążenie od ciężaru ściany")
        Table9.Rows.Add("qd_s", 0, "kN/m.b.", "obciążenie od ciężaru stropu i wieńca")
        Table9.Rows.Add("qd_npr", 0, "kN/m.b.", "obciążenie od ciężaru własnego nadproża")

        'momenty obliczeniowe
        Table10.Columns.Add("oznaczenie")
        Table10.Columns.Add("wartość")
        Table10.Columns.Add("jednostka")
        Table10.Columns.Add("opis")
        Table10.Rows.Add("Msd_d", 0, "kN/m.b.", "moment od reakcji z dachu")
        Table10.Rows.Add("Msd_sc", 0, "kN/m.b.", "moment od ciężaru ściany")
        Table10.Rows.Add("Msd_s", 0, "kN/m.b.", "moment od ciężaru stropu i wieńca")
        Table10.Rows.Add("Msd_npr", 0, "kN/m.b.", "moment od ciężaru własnego nadproża")

        'ULS
        Table11.Columns.Add("oznaczenie")
        Table11.Columns.Add("wartość")
        Table11.Columns.Add("jednostka")
        Table11.Columns.Add("opis")
        Table11.Rows.Add("Msd", 0, "kNm", "Moment obliczeniowy")
        Table11.Rows.Add("Vsd", 0, "kN", "Siła ścinająca obliczeniowa")

        'ULS SBN
        Table12.Columns.Add("oznaczenie")
        Table12.Columns.Add("wartość")
        Table12.Columns.Add("jednostka")
        Table12.Columns.Add("opis")
        Table12.Rows.Add("Mrd,n", 0, "kNm", "graniczny moment obliczeniowy dla zestawu nadproży")
        Table12.Rows.Add("Vrd,n", 0, "kN.", "graniczna siła ścinająca obliczeniowa dla zestawu nadproży")

        'ULS wieniec
        Table13.Columns.Add("oznaczenie")
        Table13.Columns.Add("wartość")
        Table13.Columns.Add("jednostka")
        Table13.Columns.Add("opis")
        Table13.Rows.Add("Mrd,w", 0, "kNm", "graniczny moment obliczeniowy we wieńcu")
        Table13.Rows.Add("Vrd,w", 0, "kN", "graniczna siła ścinająca obliczeniowa we wieńcu")

        'SLS
        Table14.Columns.Add("oznaczenie")
        Table14.Columns.Add("wartość")
        Table14.Columns.Add("jednostka")
        Table14.Columns.Add("opis")
        Table14.Rows.Add("Msk", 0, "kNm", "moment charakterystyczny")
        Table14.Rows.Add("Mcr_n", 0, "kNm", "moment rysujący dla zestawu nadproży (kat. rysoodporności 2b)")
        Table14.Rows.Add("Mka_n", 0, "kNm", "moment charaktertystyczny przy agr = leff / 200")
        Table14.Rows.Add("Mcr_w", 0, "kNm", "moment rysujący wieńca")
        Table14.Rows.Add("Mka_w", 0, "kNm", "moment charaktertystyczny przy agr = leff / 200")

        'wpływ reologiczny
        Table15.Columns.Add("oznaczenie")
        Table15.Columns.Add("wartość")
        Table15.Columns.Add("jednostka")
        Table15.Columns.Add("opis")
        Table15.Rows.Add("fctm", 0, "MPa", "średnia wytrzymałość betonu na rozciąganie osiowe")
        Table15.Rows.Add("Ac", 0, "cm2", "pole przekroju betonu")
        Table15.Rows.Add("U", 0, "cm", "obwód przekroju betonu")
        Table15.Rows.Add("h0", 0, "mm", "miarodajny wymiar elementu")
        Table15.Rows.Add("φ_t_t0", 0, "-", "współczynnik pełzania dla RH = 50% i t0 = 28dni")
        Table15.Rows.Add("Ecm", 0, "GPa", "sieczny moduł sprężystości betonu")
        Table15.Rows.Add("Es", 0, "GPa", "moduł sprężystości stali")
        Table15.Rows.Add("Ec,eff", 0, "GPa", "efektywny moduł sprężystości betonu")
        Table15.Rows.Add("ɑe,lt", 0, "-", "współczynnik pełzania dla RH = 50% i t0 = 28dni")

        'Charakterystyki przekroju w fazie I
        Table16.Columns.Add("oznaczenie")
        Table16.Columns.Add("wartość")
        Table16.Columns.Add("jednostka")
        Table16.Columns.Add("opis")
        Table16.Rows.Add("x1", 0, "m", "zasięg strefy ściskanej")
        Table16.Rows.Add("J1", 0, "m^4", "moment bezwładności przekroju sprowadzonego")

        'Charakterystyki przekroju w fazie II
        Table17.Columns.Add("oznaczenie")
        Table17.Columns.Add("wartość")
        Table17.Columns.Add("jednostka")
        Table17.Columns.Add("opis")
        Table17.Rows.Add("x2", 0, "m", "zasięg strefy ściskanej")
        Table17.Rows.Add("J2", 0, "m^4", "moment bezwładności przekroju sprowadzonego")

        'moment rysujący
        Table18.Columns.Add("oznaczenie")
        Table18.Columns.Add("wartość")
        Table18.Columns.Add("jednostka")
        Table18.Columns.Add("opis")
        Table18.Rows.Add("Wcs", 0, "m^3", "wskaźnik wytrzymałości na zginanie")
        Table18.Rows.Add("Mcr", 0, "kNm", "moment rysujący")

        'obliczenie ugięcia wieńca
        Table19.Columns.Add("oznaczenie")
        Table19.Columns.Add("wartość")
        Table19.Columns.Add("jednostka")
        Table19.Columns.Add("opis")
        Table19.Rows.Add("amax", 0, "cm", "ugięcie graniczne leff / 200")
        Table19.Rows.Add("ɑk", 0, "cm", "współczynnik do obliczania ugięć elementów zginanych")
        Table19.Rows.Add("aI", 0, "cm", "ugięcie belki w pierwszej fazie")
        Table19.Rows.Add("aII", 0, "cm", "ugięcie belki w drugiej fazie")
        Table19.Rows.Add("ζ", 0, "cm", "efekt wzmocnienia stali (tension stiffening)")
        Table19.Rows.Add("a", 0, "cm", "ostateczne ugięcie")

        'obliczenie zarysowania wieńca
        Table20.Columns.Add("oznaczenie")
        Table20.Columns.Add("wartość")
        Table20.Columns.Add("jednostka")
        Table20.Columns.Add("opis")
        Table20.Rows.Add("σs", 0, "MPa", "naprężenia w zbrojeniu w miejscu rysy")
        Table20.Rows.Add("b * 2.5 * (h - d)", 0, "cm^2", "efektywny stopień zbrojenia war. 1")
        Table20.Rows.Add("b * ((h - x1) / 3)", 0, "cm^2", "efektywny stopień zbrojenia war. 2")
        Table20.Rows.Add("Act,eff", 0, "cm^2", "efektywny stopień zbrojenia minimum (war. 1, war. 2)")
        Table20.Rows.Add("ρeff", 0, "-", "efektywny stopień zbrojenia")
        Table20.Rows.Add("sr,max", 0, "mm", "maksymalny rozstaw rys")
        Table20.Rows.Add("σs * ζ / Es", 0, "-", "różnica odkształceń stali i betonu war.1")
        Table20.Rows.Add("0.6σs /Es", 0, "-", "różnica odkształceń stali i betonu war.2")
        Table20.Rows.Add("εsm-εcm", 0, "-", "różnica odkształceń stali i betonu maksimum (war.1, war. 2)")
        Table20.Rows.Add("wk", 0, "mm", "szerokość rozwarcia rysy")


        ' Added in this order, the result tables are rds.Tables(0) to rds.Tables(14) in
        ' OtworzRaport, with Table6 at index 0.
        rds.Tables.Add(Table6)
        rds.Tables.Add(Table7)
        rds.Tables.Add(Table8)
        rds.Tables.Add(Table9)
        rds.Tables.Add(Table10)
        rds.Tables.Add(Table11)
        rds.Tables.Add(Table12)
        rds.Tables.Add(Table13)
        rds.Tables.Add(Table14)
        rds.Tables.Add(Table15)
        rds.Tables.Add(Table16)
        rds.Tables.Add(Table17)
        rds.Tables.Add(Table18)
        rds.Tables.Add(Table19)
        rds.Tables.Add(Table20)

    End Sub

    Private Sub resetform(ByVal form_name As Form)
        form_name.Dispose()
        form_name.Show()
    End Sub

    'zapisuje dane z formularzy do plików typed dataset
    Public Sub WriteDataSet()

        ' Copies every input control into ds by fixed row position and refreshes a few result rows
        ' in rds. ZapiszPlik and ZapiszPlikJako write only what ds already holds, so form edits
        ' reach a file only after this has run. Savedata row 0 is the file version and is always
        ' written as "1".
        ds.Tables("Savedata").Rows(0)(1) = "1"
        ds.Tables("Savedata").Rows(1)(1) = frmMain.TextBox23.Text
        ds.Tables("Savedata").Rows(2)(1) = frmMain.TextBox24.Text
        ' Checked is Boolean and is stored as the text "True" or "False". ReadDataSet converts
        ' that text back when it sets the same checkboxes.
        ds.Tables("Savedata").Rows(3)(1) = frmSettings.CheckBox1.Checked
        ds.Tables("Savedata").Rows(4)(1) = frmSettings.CheckBox2.Checked
        ds.Tables("Savedata").Rows(5)(1) = frmSettings.CheckBox3.Checked

        ds.Tables("SBN").Rows(0)(1) = frmMain.ComboBox3.Text
        ds.Tables("SBN").Rows(1)(1) = frmMain.ComboBox1.Text
        ds.Tables("SBN").Rows(2)(1) = frmMain.TextBox1.Text
        ' The height is not read from a control but derived from the beam type. "SBN 120/120"
        ' gives 12 cm, and any other type text, including an empty one, gives 7.2 cm.
        If frmMain.ComboBox1.Text = "SBN 120/120" Then
            ds.Tables("SBN").Rows(3)(1) = 12
        Else
            ds.Tables("SBN").Rows(3)(1) = 7.2
        End If
        ds.Tables("SBN").Rows(4)(1) = frmMain.ComboBox2.Text

        ds.Tables("Ściana").Rows(0)(1) = frmMain.TextBox5.Text
        ds.Tables("Ściana").Rows(1)(1) = frmMain.TextBox6.Text
        ds.Tables("Ściana").Rows(2)(1) = frmMain.TextBox7.Text
        ds.Tables("Ściana").Rows(3)(1) = frmMain.TextBox8.Text
        ds.Tables("Ściana").Rows(4)(1) = frmMain.TextBox9.Text

        ' Each checked button overwrites the row. If none of the three is checked, the row keeps
        ' its previous value.
        If frmMain.RadioButton1.Checked = True Then ds.Tables("Strop").Rows(0)(1) = 0
        If frmMain.RadioButton2.Checked = True Then ds.Tables("Strop").Rows(0)(1) = 1
        If frmMain.RadioButton3.Checked = True Then ds.Tables("Strop").Rows(0)(1) = 2
        ds.Tables("Strop").Rows(1)(1) = frmMain.TextBox10.Text
        ds.Tables("Strop").Rows(2)(1) = frmMain.TextBox11.Text
        ds.Tables("Strop").Rows(3)(1) = frmMain.TextBox12.Text
        ds.Tables("Strop").Rows(4)(1) = frmMain.TextBox13.Text
        ds.Tables("Strop").Rows(5)(1) = frmMain.TextBox14.Text
        ds.Tables("Strop").Rows(6)(1) = frmMain.TextBox15.Text

        ds.Tables("Dach").Rows(0)(1) = frmMain.TextBox16.Text
        ds.Tables("Dach").Rows(1)(1) = frmMain.TextBox17.Text

        ' Mirrors the cooperation flag just stored in Savedata row 3, so the Savedata assignment
        ' must stay above this line.
        ds.Tables("Wieniec").Rows(0)(1) = ds.Tables("Savedata").Rows(3)(1)
        If frmWieniec.RadioButton1.Checked = True Then ds.Tables("Wieniec").Rows(1)(1) = 0
        If frmWieniec.RadioButton2.Checked = True Then ds.Tables("Wieniec").Rows(1)(1) = 1
        If frmWieniec.RadioButton3.Checked = True Then ds.Tables("Wieniec").Rows(1)(1) = 2
        ds.Tables("Wieniec").Rows(2)(1) = frmWieniec.TextBox1.Text    'b
        ' h is the sum of the two heights: 25 and 5 give 30, and ReadDataSet later subtracts ha
        ' (row 4) to restore 25. CInt rounds non-whole numbers and throws on empty or non-numeric
        ' text, which aborts the rest of this method.
        ds.Tables("Wieniec").Rows(3)(1) = CInt(frmWieniec.TextBox2.Text) + CInt(frmWieniec.TextBox3.Text)    'h
        ds.Tables("Wieniec").Rows(4)(1) = frmWieniec.TextBox3.Text   'ha
        ds.Tables("Wieniec").Rows(5)(1) = frmWieniec.TextBox4.Text    'c
        ds.Tables("Wieniec").Rows(6)(1) = frmWieniec.ComboBox1.Text   '    n
        ds.Tables("Wieniec").Rows(7)(1) = frmWieniec.ComboBox2.Text   '    fi
        ds.Tables("Wieniec").Rows(8)(1) = frmWieniec.ComboBox3.Text   '    fi_s
        ds.Tables("Wieniec").Rows(9)(1) = frmWieniec.TextBox5.Text    'f_yk
        ds.Tables("Wieniec").Rows(10)(1) = frmWieniec.ComboBox4.Text   '    C
        ds.Tables("Wieniec").Rows(11)(1) = frmWieniec.TextBox6.Text    'a1
        ds.Tables("Wieniec").Rows(12)(1) = frmWieniec.TextBox7.Text     'As1
        ds.Tables("Wieniec").Rows(13)(1) = frmWieniec.TextBox8.Text     'Mrd
        ds.Tables("Wieniec").Rows(14)(1) = frmWieniec.TextBox9.Text     'Vrd


        ' The beam set's capacities are copied as the text frmMain displays. The crown capacities
        ' below repeat the Mrd and Vrd text already stored in Wieniec rows 13 and 14.
        rds.Tables("ULS SBN").Rows(0).Item(1) = frmMain.TextBox2.Text
        rds.Tables("ULS SBN").Rows(1).Item(1) = frmMain.TextBox3.Text

        rds.Tables("ULS Wieniec").Rows(0).Item(1) = frmWieniec.TextBox8.Text
        rds.Tables("ULS Wieniec").Rows(1).Item(1) = frmWieniec.TextBox9.Text


        ' Fills Mcr_n (row 1) and Mka_n (row 2) of SLS from Dobor_Nadproza_Mcr and
        ' Dobor_Nadproza_Mka. Each receives the beam type text, the opening span from TextBox5 and
        ' the beam count from ComboBox3. Results are rounded to two decimals, so 12.3456 is shown
        ' as 12.35 with the current culture's decimal separator.
        If frmMain.ComboBox2.SelectedItem = "1b" Then
            ' CInt throws here on an empty count selection or a non-numeric span, after ds has
            ' already been updated.
            rds.Tables("SLS").Rows(1).Item(1) = Format(Dobor_Nadproza_Mcr(frmMain.ComboBox1.Text, CInt(frmMain.TextBox5.Text), CInt(frmMain.ComboBox3.SelectedItem)), "0.00")
            rds.Tables("SLS").Rows(2).Item(1) = Format(Dobor_Nadproza_Mka(frmMain.ComboBox1.Text, CInt(frmMain.TextBox5.Text), CInt(frmMain.ComboBox3.SelectedItem)), "0.00")
        Else
            rds.Tables("SLS").Rows(1).Item(1) = Format(Dobor_Nadproza_Mcr(frmMain.ComboBox1.Text, CInt(frmMain.TextBox5.Text), CInt(frmMain.ComboBox3.SelectedItem)), "0.00")
            rds.Tables("SLS").Rows(2).Item(1) = Format(Dobor_Nadproza_Mka(frmMain.ComboBox1.Text, CInt(frmMain.TextBox5.Text), CInt(frmMain.ComboBox3.SelectedItem)), "0.00")
        End If

    End Sub

    'odczytuje wartości z plików typed dataset i wpisuje do formularzy
    Public Sub ReadDataSet()
        ' The reverse of WriteDataSet: it pushes the values in ds onto the forms by the same row
        ' positions. Values come back as text, and implicit conversion turns them into the strings
        ' and Booleans that the controls need.
        frmMain.TextBox23.Text = ds.Tables("Savedata").Rows(1)(1)
        frmMain.TextBox24.Text = ds.Tables("Savedata").Rows(2)(1)

        frmMain.TextBox1.Text = ds.Tables("SBN").Rows(2)(1)
        frmMain.TextBox5.Text = ds.Tables("Ściana").Rows(0)(1)
        frmMain.TextBox6.Text = ds.Tables("Ściana").Rows(1)(1)
        frmMain.TextBox7.Text = ds.Tables("Ściana").Rows(2)(1)
        frmMain.TextBox8.Text = ds.Tables("Ściana").Rows(3)(1)
        frmMain.TextBox9.Text = ds.Tables("Ściana").Rows(4)(1)
        frmMain.TextBox16.Text = ds.Tables("Dach").Rows(0)(1)
        frmMain.TextBox17.Text = ds.Tables("Dach").Rows(1)(1)
        frmMain.TextBox10.Text = ds.Tables("Strop").Rows(1)(1)
        frmMain.TextBox11.Text = ds.Tables("Strop").Rows(2)(1)
        frmMain.TextBox12.Text = ds.Tables("Strop").Rows(3)(1)
        frmMain.TextBox13.Text = ds.Tables("Strop").Rows(4)(1)
        frmMain.TextBox14.Text = ds.Tables("Strop").Rows(5)(1)
        frmMain.TextBox15.Text = ds.Tables("Strop").Rows(6)(1)
        ' The floor choice is stored as text and compared with 0, 1 and 2. Any other value leaves
        ' all three radio buttons as they were.
        Select Case ds.Tables("Strop").Rows(0)(1)
            Case 0
                frmMain.RadioButton1.Checked = True
                frmMain.RadioButton2.Checked = False
                frmMain.RadioButton3.Checked = False
            Case 1
                frmMain.RadioButton1.Checked = False
                frmMain.RadioButton2.Checked = True
                frmMain.RadioButton3.Checked = False
            Case 2
                frmMain.RadioButton1.Checked = False
                frmMain.RadioButton2.Checked = False
                frmMain.RadioButton3.Checked = True
        End Select

        ' These frmMain boxes summarise the crown: width, total height, reinforcement area As1,
        ' steel yield strength and concrete class.
        frmMain.TextBox18.Text = ds.Tables("Wieniec").Rows(2)(1)
        frmMain.TextBox19.Text = ds.Tables("Wieniec").Rows(3)(1)
        frmMain.TextBox20.Text = ds.Tables("Wieniec").Rows(12)(1)
        frmMain.TextBox21.Text = ds.Tables("Wieniec").Rows(9)(1)
        frmMain.TextBox22.Text = ds.Tables("Wieniec").Rows(10)(1)

        ' Each list is rebuilt with its fixed choices before the stored value is selected. The
        ' stored text must therefore equal one of these items, for example "12" for the bar
        ' diameter.
        frmWieniec.ComboBox1.Items.Clear()
        frmWieniec.ComboBox1.Items.Add("1")
        frmWieniec.ComboBox1.Items.Add("2")
        frmWieniec.ComboBox1.Items.Add("3")
        frmWieniec.ComboBox1.Items.Add("4")
        frmWieniec.ComboBox1.Items.Add("5")
        ' The box's text is emptied first, so the previous project's entry is gone before the
        ' stored item is selected.
        frmWieniec.ComboBox1.Text = ""
        frmWieniec.ComboBox1.SelectedItem = ds.Tables("Wieniec").Rows(6)(1)

        frmWieniec.ComboBox2.Items.Clear()
        frmWieniec.ComboBox2.Items.Add("10")
        frmWieniec.ComboBox2.Items.Add("12")
        frmWieniec.ComboBox2.Items.Add("16")
        frmWieniec.ComboBox2.Items.Add("20")
        frmWieniec.ComboBox2.Text = ""
        frmWieniec.ComboBox2.SelectedItem = ds.Tables("Wieniec").Rows(7)(1)

        frmWieniec.ComboBox3.Items.Clear()
        frmWieniec.ComboBox3.Items.Add("6")
        frmWieniec.ComboBox3.Items.Add("8")
        frmWieniec.ComboBox3.Text = ""
        frmWieniec.ComboBox3.SelectedItem = ds.Tables("Wieniec").Rows(8)(1)

        frmWieniec.ComboBox4.Items.Clear()
        frmWieniec.ComboBox4.Items.Add("16/20")
        frmWieniec.ComboBox4.Items.Add("20/25")
        frmWieniec.ComboBox4.Items.Add("25/30")
        frmWieniec.ComboBox4.Text = ""
        frmWieniec.ComboBox4.SelectedItem = ds.Tables("Wieniec").Rows(10)(1)

        frmWieniec.TextBox1.Text = ds.Tables("Wieniec").Rows(2)(1)
        ' The stored h is the total height, so the first box gets h minus ha. With h 30 and ha 5
        ' it shows 25, matching the sum WriteDataSet built.
        frmWieniec.TextBox2.Text = ds.Tables("Wieniec").Rows(3)(1) - CInt(ds.Tables("Wieniec").Rows(4)(1))
        frmWieniec.TextBox3.Text = ds.Tables("Wieniec").Rows(4)(1)
        frmWieniec.TextBox4.Text = ds.Tables("Wieniec").Rows(5)(1)
        frmWieniec.TextBox5.Text = ds.Tables("Wieniec").Rows(9)(1)
        frmWieniec.TextBox6.Text = ds.Tables("Wieniec").Rows(11)(1)
        frmWieniec.TextBox7.Text = ds.Tables("Wieniec").Rows(12)(1)
        frmWieniec.TextBox8.Text = ds.Tables("Wieniec").Rows(13)(1)
        frmWieniec.TextBox9.Text = ds.Tables("Wieniec").Rows(14)(1)

        Select Case ds.Tables("Wieniec").Rows(1)(1)
            Case 0
                frmWieniec.RadioButton1.Checked = True
                frmWieniec.RadioButton2.Checked = False
                frmWieniec.RadioButton3.Checked = False
            Case 1
                frmWieniec.RadioButton1.Checked = False
                frmWieniec.RadioButton2.Checked = True
                frmWieniec.RadioButton3.Checked = False
            Case 2
                frmWieniec.RadioButton1.Checked = False
                frmWieniec.RadioButton2.Checked = False
                frmWieniec.RadioButton3.Checked = True
        End Select

        ' The text "True" or "False" written by WriteDataSet converts back to Boolean. The
        ' placeholder "0" from New also converts, to False.
        frmSettings.CheckBox1.Checked = ds.Tables("Savedata").Rows(3)(1)
        frmSettings.CheckBox2.Checked = ds.Tables("Savedata").Rows(4)(1)
        frmSettings.CheckBox3.Checked = ds.Tables("Savedata").Rows(5)(1)

        ' The beam count is stored as text and mapped to list positions: 1, 2 and 3 select indexes
        ' 0, 1 and 2. Any other count leaves the current selection.
        Select Case ds.Tables("SBN").Rows(0)(1)
            Case 1
                frmMain.ComboBox3.SelectedIndex = 0
            Case 2
                frmMain.ComboBox3.SelectedIndex = 1
            Case 3
                frmMain.ComboBox3.SelectedIndex = 2
        End Select

        ' Class "1b" selects index 0 and "2b" selects index 1, so ComboBox2 must list them in that
        ' order.
        Select Case ds.Tables("SBN").Rows(4)(1)
            Case "1b"
                frmMain.ComboBox2.SelectedIndex = 0
            Case "2b"
                frmMain.ComboBox2.SelectedIndex = 1
        End Select

        ' Each of the three known beam types selects its fixed list position, so ComboBox1 must
        ' list them in this order. An unknown type text leaves the selection unchanged.
        Select Case ds.Tables("SBN").Rows(1)(1)
            Case "SBN 120/120"
                frmMain.ComboBox1.SelectedIndex = 0
            Case "SBN 72/120"
                frmMain.ComboBox1.SelectedIndex = 1
            Case "SBN 72/180"
                frmMain.ComboBox1.SelectedIndex = 2
        End Select



    End Sub

    'funkcja zapisz
    Public Sub ZapiszPlik()
        ' Writes to the known path without a dialog. When there is no path yet, for example after
        ' NowyPlik, it hands over to ZapiszPlikJako.
        If filename Is Nothing Then
            ZapiszPlikJako()
        Else
            Try
                ' Only ds is written, so the results in rds are not part of the file. An exception
                ' from the write is shown in a message box instead of being raised.
                ds.WriteXml(filename)

            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
            frmMain.Text = GetFileName(filename) + " - BELLAVEX - Kalkulator SBN"
        End If
    End Sub

    'funkcja zapisz jako
    Public Sub ZapiszPlikJako()
        ' Asks for a target path and writes ds there. Only when the write succeeds does it adopt
        ' that path for later ZapiszPlik calls and show the file name in the window title.
        ' Cancelling changes nothing.
        Dim saveDialog As New SaveFileDialog
        saveDialog.OverwritePrompt = True
        saveDialog.Filter = "pliki QUADAREX (*.sbn)|*.sbn"
        saveDialog.FilterIndex = 2
        If saveDialog.ShowDialog = DialogResult.OK Then

            Try
                ds.WriteXml(saveDialog.FileName)
                frmMain.Text = GetFileName(saveDialog.FileName) + " - BELLAVEX - Kalkulator SBN"
                ' filename is assigned only after WriteXml returns, so a failed write keeps the
                ' previous path.
                filename = saveDialog.FileName
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
    End Sub


    'funckja otwórz plik
    Public Sub OtworzPlik()
        ' Lets the user pick a .sbn file, loads it into ds and shows it on the forms. If anything
        ' in the load throws, it restores the earlier contents of ds.
        Dim openFileDialog1 As OpenFileDialog = New OpenFileDialog()
        openFileDialog1.Filter = "pliki QUADAREX (*.sbn) | *.sbn"

        Const runtwice As Integer = 2
        ' The snapshot is taken before the dialog and before any read, so the catch block can put
        ' back exactly the rows that were present when the method started.
        Dim kopia As DataSet = ds.Copy()
        Dim reader As XmlReader = Nothing
        Try
            ' Cancelling the dialog skips the load entirely: ds, filename and the forms stay as
            ' they were.
            If (openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then

                'uruchom dwa razy, żeby upewnić się, że wszytkie wartości zostaną odświeżone
                For i As Integer = 1 To runtwice

                    Dim settings As XmlReaderSettings = New XmlReaderSettings()
                    ' The file's own DTD is parsed, but with no resolver nothing outside the file
                    ' is fetched.
                    settings.DtdProcessing = DtdProcessing.Parse
                    settings.XmlResolver = Nothing
                    reader = XmlReader.Create(openFileDialog1.FileName, settings)

                    ' ds.Clear empties the tables before each read. Without it, each pass would
                    ' append another copy of every row, and the fixed Rows(n) positions would keep
                    ' pointing at the old values.
                    ds.Clear()
                    ds.ReadXml(reader)
                    ' The chosen file becomes the save path, so a later ZapiszPlik writes back to
                    ' it without asking.
                    filename = openFileDialog1.FileName

                    frmMain.Text = GetFileName(openFileDialog1.FileName) + " - BELLAVEX - Kalkulator SBN"

                    ' ReadDataSet runs once per pass, after the rows have been read, so the forms
                    ' show this file's values. The reader is closed only after that.
                    ReadDataSet()
                    reader.Close()

                Next

            End If
        Catch ex As Exception
            ' If reading failed, ds gets back the rows it held before the read, so the project
            ' still on the form can be computed and saved. The reader that failed is closed.
            If reader IsNot Nothing Then reader.Close()
            ds.Clear()
            ds.Merge(kopia)
            MsgBox(ex.Message)
        End Try

    End Sub

    'funkcja otwórz plik
    Public Sub OtworzPlik(ByVal filename As String)
        ' The same two-pass load as OtworzPlik, but for a path given by the caller, with no dialog
        ' and no catch, so a missing or malformed file raises to the caller. The parameter hides
        ' the module field filename, so the stored save path is not changed here.
        Const runtwice As Integer = 2

        'uruchom dwa razy, żeby upewnić się, że wszytkie wartości zostaną odświeżone
        For i As Integer = 1 To runtwice
            Dim settings As XmlReaderSettings = New XmlReaderSettings()
            settings.DtdProcessing = DtdProcessing.Parse
            settings.XmlResolver = Nothing
            ' A new reader is created on every pass because the previous pass closed its own.
            Dim reader As XmlReader = XmlReader.Create(filename, settings)

            ds.Clear()
            ds.ReadXml(reader)

            frmMain.Text = GetFileName(filename) + " - BELLAVEX - Kalkulator SBN"

            ReadDataSet()
            reader.Close()

        Next
    End Sub


    'funkcja nowy plik
    Public Sub NowyPlik()
        ' A new project is the template nowy.sbn from the Resources folder beside the executable,
        ' loaded like any saved file; it has no save path yet, so Zapisz asks for one.
        OtworzPlik(Application.StartupPath + "\Resources\nowy.sbn")
        filename = Nothing
    End Sub

    'sformatuj raport
    Public Sub OtworzRaport()

        ' Builds one flat table for the preview grid. Before each input and result table it adds a
        ' title row that has text only in the description column, followed by that table's rows in
        ' their stored order.
        Dim datatemp As DataTable = New DataTable
        datatemp.Columns.Add("oznaczenie")
        datatemp.Columns.Add("wartość")
        datatemp.Columns.Add("jednostka")
        datatemp.Columns.Add("opis")
        ' datatemp has no primary key, so each Merge appends the source rows after the title row
        ' instead of matching them to existing rows. The column names equal those of the source
        ' tables, so each value lands in the same column.
        datatemp.Rows.Add("", "", "", "Strunobetonowa belka nadprożowa")
        datatemp.Merge(ds.Tables(1))    'SBN
        datatemp.Rows.Add("", "", "", "Ściana")
        datatemp.Merge(ds.Tables(2))     'ściana
        datatemp.Rows.Add("", "", "", "Stropy")
        datatemp.Merge(ds.Tables(3))     'strop
        datatemp.Rows.Add("", "", "", "Reakcja z więźby dachowej")
        datatemp.Merge(ds.Tables(4))     'dach
        datatemp.Rows.Add("", "", "", "Wieniec żelbetowy")
        datatemp.Merge(ds.Tables(5))     'Wieniec
        'przypadek obciążenia
        datatemp.Rows.Add("", "", "", "Wyniki obliczeń statycznych - przypadek obciążenia")
        datatemp.Merge(rds.Tables(0))
        datatemp.Rows.Add("", "", "", "Obciążenia charakterystyczne")
        datatemp.Merge(rds.Tables(1))
        datatemp.Rows.Add("", "", "", "Momenty charakterystyczne")
        datatemp.Merge(rds.Tables(2))
        datatemp.Rows.Add("", "", "", "Obciążenia obliczeniowe")
        datatemp.Merge(rds.Tables(3))
        datatemp.Rows.Add("", "", "", "Momenty obliczeniowe")
        datatemp.Merge(rds.Tables(4))
        datatemp.Rows.Add("", "", "", "ULS - Ultimate Limit State")
        datatemp.Merge(rds.Tables(5))
        datatemp.Rows.Add("", "", "", "ULS SBN")
        datatemp.Merge(rds.Tables(6))
        datatemp.Rows.Add("", "", "", "ULS Wieniec")
        datatemp.Merge(rds.Tables(7))
        datatemp.Rows.Add("", "", "", "SLS - Seriviceablility Limit State")
        datatemp.Merge(rds.Tables(8))
        datatemp.Rows.Add("", "", "", "Wpływ reologiczny")
        datatemp.Merge(rds.Tables(9))
        datatemp.Rows.Add("", "", "", "Charakterystyki przekroju w fazie I")
        datatemp.Merge(rds.Tables(10))
        datatemp.Rows.Add("", "", "", "Charakterystyki przekroju w fazie II")
        datatemp.Merge(rds.Tables(11))
        datatemp.Rows.Add("", "", "", "Moment rysujący")
        datatemp.Merge(rds.Tables(12))
        datatemp.Rows.Add("", "", "", "Obliczenie ugięcia wieńca")
        datatemp.Merge(rds.Tables(13))
        datatemp.Rows.Add("", "", "", "Obliczenie szerokości rozwarcia rysy")
        datatemp.Merge(rds.Tables(14))

        ' The grid is editable while it is bound and styled, then set back to ReadOnly at the end.
        frmPodglądObliczeń.DataGridView1.ReadOnly = False
        frmPodglądObliczeń.DataGridView1.Refresh()

        With frmPodglądObliczeń.DataGridView1.ColumnHeadersDefaultCellStyle
            .BackColor = Color.Navy
            .ForeColor = Color.White
            .Font = New Font(frmPodglądObliczeń.DataGridView1.Font, FontStyle.Bold)
        End With

        ' The width and alignment settings below address Columns(0) to Columns(3), so they assume
        ' the binding produced datatemp's four columns in order.
        frmPodglądObliczeń.DataGridView1.DataSource = datatemp

        frmPodglądObliczeń.DataGridView1.Columns(0).Width = 120
        frmPodglądObliczeń.DataGridView1.Columns(1).Width = 120
        frmPodglądObliczeń.DataGridView1.Columns(2).Width = 120
        frmPodglądObliczeń.DataGridView1.Columns(3).Width = 340

        frmPodglądObliczeń.DataGridView1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        frmPodglądObliczeń.DataGridView1.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        frmPodglądObliczeń.DataGridView1.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        frmPodglądObliczeń.DataGridView1.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft


        frmPodglądObliczeń.DataGridView1.Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        frmPodglądObliczeń.DataGridView1.Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        frmPodglądObliczeń.DataGridView1.Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        frmPodglądObliczeń.DataGridView1.Columns(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter


        Dim fontcustom As New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Bold)

        ' These indexes are the title rows, given the row counts built in New: title 0, SBN rows
        ' 1–5, title 6, wall rows 7–11, title 12, floor rows 13–19, title 20, two roof rows, then
        ' title 23. A loaded file with other row counts would shift them.
        frmPodglądObliczeń.DataGridView1.Rows(0).Cells(3).Style.Font = fontcustom
        frmPodglądObliczeń.DataGridView1.Rows(6).Cells(3).Style.Font = fontcustom
        frmPodglądObliczeń.DataGridView1.Rows(12).Cells(3).Style.Font = fontcustom
        frmPodglądObliczeń.DataGridView1.Rows(20).Cells(3).Style.Font = fontcustom

        ' Row 23 is the crown title; its fifteen rows fill 24–38, so the load-case title falls at
        ' 39.
        frmPodglądObliczeń.DataGridView1.Rows(23).Cells(3).Style.Font = fontcustom

        ' After the title at 39 come two rows, so the next title is 42. Four-row tables then put
        ' titles at 47, 52, 57 and 62; two-row tables lead to 65, 68 and 71; five SLS rows to 77;
        ' nine rheology rows to 87; then tables of two, two, two and six rows lead to 90, 93, 96
        ' and 103.
        frmPodglądObliczeń.DataGridView1.Rows(39).Cells(3).Style.Font = fontcustom
        frmPodglądObliczeń.DataGridView1.Rows(42).Cells(3).Style.Font = fontcustom
        frmPodglądObliczeń.DataGridView1.Rows(47).Cells(3).Style.Font = fontcustom
        frmPodglądObliczeń.DataGridView1.Rows(52).Cells(3).Style.Font = fontcustom
        frmPodglądObliczeń.DataGridView1.Rows(57).Cells(3).Style.Font = fontcustom
        frmPodglądObliczeń.DataGridView1.Rows(62).Cells(3).Style.Font = fontcustom
        frmPodglądObliczeń.DataGridView1.Rows(65).Cells(3).Style.Font = fontcustom
        frmPodglądObliczeń.DataGridView1.Rows(68).Cells(3).Style.Font = fontcustom

        frmPodglądObliczeń.DataGridView1.Rows(71).Cells(3).Style.Font = fontcustom
        frmPodglądObliczeń.DataGridView1.Rows(77).Cells(3).Style.Font = fontcustom
        frmPodglądObliczeń.DataGridView1.Rows(87).Cells(3).Style.Font = fontcustom
        frmPodglądObliczeń.DataGridView1.Rows(90).Cells(3).Style.Font = fontcustom
        frmPodglądObliczeń.DataGridView1.Rows(93).Cells(3).Style.Font = fontcustom
        frmPodglądObliczeń.DataGridView1.Rows(96).Cells(3).Style.Font = fontcustom
        frmPodglądObliczeń.DataGridView1.Rows(103).Cells(3).Style.Font = fontcustom


        ' Programmatic sort mode stops a header click from sorting the rows, which would pull the
        ' title rows away from the rows they introduce.
        For i As Integer = 0 To frmPodglądObliczeń.DataGridView1.Columns.Count - 1
            frmPodglądObliczeń.DataGridView1.Columns(i).SortMode = DataGridViewColumnSortMode.Programmatic
        Next

        frmPodglądObliczeń.DataGridView1.ReadOnly = True
    End Sub

    'pobiera nazwę pliku z pełnej ścieżki dostępu 
    Public Function GetFileName(filepath As String) As String
        ' Returns the text between the last backslash and the last period. For "C:\proj\belka.sbn"
        ' the backslash is at 7 and the period at 13, so Substring(8, 5) gives "belka".
        Dim lastbackslash As Integer
        Dim lastperiod As Integer
        lastbackslash = filepath.LastIndexOf("\")
        lastperiod = filepath.LastIndexOf(".")
        ' With no backslash the name starts at index 0. With no period, or a period only before
        ' the last backslash, the length is negative and Substring throws.
        Return (filepath.Substring(lastbackslash + 1, lastperiod - lastbackslash - 1))

    End Function

End Module
