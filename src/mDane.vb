''' <summary>
''' Provides lookup tables keyed by a type string or a concrete class string. The five
''' Dobor_Nadproza functions share the same four type strings. Dobor_Nadproza_l picks a length from
''' width bands, while Mrd, Mcr, V and Mka pick a per-piece factor by type, and for some types by
''' bands of l, then multiply it by the count n. The four Beton functions map the same three class
''' strings to constants, and Beton_pelzanie also bands a scaled h0. Every function returns 0 for a
''' key it does not list, and the only outside state touched is frmMain.TextBox5, which
''' Dobor_Nadproza_l overwrites when a width is past its table.
''' </summary>
Module mDane


    ''' <summary>
    ''' Picks the catalogue lintel length for opening width l. The first Case whose bound l meets
    ''' wins, so the bounds must stay in ascending order; for example, l = 125 gives 180. Past the
    ''' last bound it shows a warning, writes the largest accepted width into TextBox5 and returns
    ''' the longest length. An unknown typ returns 0.
    ''' </summary>
    Function Dobor_Nadproza_l(ByVal typ As String, ByVal l As Integer) As Double
        ' The typ string must equal one of the four Case strings; every branch of a known typ ends
        ' in a Return, so nothing after this Select runs for it.
        Select Case typ
            Case "SBN 120/120"
                ' Bands are checked top down, so each Case needs only its upper bound; an l of
                ' zero or below lands in the first band and gives 100, and l = 81 skips it and
                ' gives 120.
                Select Case l
                    Case Is <= 80
                        Return 100
                    Case Is <= 100
                        Return 120
                    Case Is <= 120
                        Return 150
                    Case Is <= 150
                        Return 180
                    Case Is <= 180
                        Return 210
                    Case Is <= 210
                        Return 240
                    Case Is <= 240
                        Return 270
                    Case Is <= 270
                        Return 300
                    Case Is <= 300
                        Return 330
                    Case Is <= 330
                        Return 360
                    Case Is <= 360
                        Return 390
                    Case Is <= 390
                        Return 420
                    Case Else
                        ' The message box is modal, so the TextBox5 write below happens only after
                        ' the user closes it, and the dialog's answer is not read.
                        MsgBox("Brak nadproża w ofercie!", MsgBoxStyle.Question, "Uwaga!")
                        ' The Integer is converted to text on assignment; 390 is the last bound,
                        ' so a call with l = 390 lands in the Is <= 390 band and returns the same
                        ' 420 without the message.
                        frmMain.TextBox5.Text = 390
                        Return 420
                End Select
            ' Same bounds, lengths and out-of-range handling as SBN 120/120, but as a separate
            ' copy, so editing one table does not change the other.
            Case "SBN 100/120"
                Select Case l
                    Case Is <= 80
                        Return 100
                    Case Is <= 100
                        Return 120
                    Case Is <= 120
                        Return 150
                    Case Is <= 150
                        Return 180
                    Case Is <= 180
                        Return 210
                    Case Is <= 210
                        Return 240
                    Case Is <= 240
                        Return 270
                    Case Is <= 270
                        Return 300
                    Case Is <= 300
                        Return 330
                    Case Is <= 330
                        Return 360
                    Case Is <= 360
                        Return 390
                    Case Is <= 390
                        Return 420
                    Case Else
                        MsgBox("Brak nadproża w ofercie!", MsgBoxStyle.Question, "Uwaga!")
                        frmMain.TextBox5.Text = 390
                        Return 420
                End Select
            ' The two 72 types stop at 300, which gives 330, while the 120 types go up to 390.
            Case "SBN 72/120"
                Select Case l
                    Case Is <= 80
                        Return 100
                    Case Is <= 100
                        Return 120
                    Case Is <= 120
                        Return 150
                    Case Is <= 150
                        Return 180
                    Case Is <= 180
                        Return 210
                    Case Is <= 210
                        Return 240
                    Case Is <= 240
                        Return 270
                    Case Is <= 270
                        Return 300
                    Case Is <= 300
                        Return 330
                    ' For example l = 301 falls here, shows the warning, writes 300 into TextBox5
                    ' and returns 330.
                    Case Else
                        MsgBox("Brak nadproża w ofercie!", MsgBoxStyle.Question, "Uwaga!")
                        frmMain.TextBox5.Text = 300
                        Return 330
                End Select
            ' Identical to the SBN 72/120 table, including the 300 written to TextBox5.
            Case "SBN 72/180"
                Select Case l
                    Case Is <= 80
                        Return 100
                    Case Is <= 100
                        Return 120
                    Case Is <= 120
                        Return 150
                    Case Is <= 150
                        Return 180
                    Case Is <= 180
                        Return 210
                    Case Is <= 210
                        Return 240
                    Case Is <= 240
                        Return 270
                    Case Is <= 270
                        Return 300
                    Case Is <= 300
                        Return 330
                    Case Else
                        MsgBox("Brak nadproża w ofercie!", MsgBoxStyle.Question, "Uwaga!")
                        frmMain.TextBox5.Text = 300
                        Return 330

                End Select
            ' An unknown typ returns 0 with no message and leaves TextBox5 unchanged.
            Case Else
                Return 0

        End Select
    End Function
    '####################


    Function Dobor_Nadproza_Mrd(ByVal typ As String, ByVal l As Integer, ByVal n As Integer) As Double
        ' Returns the value for n pieces of typ. Only SBN 120/120 depends on l, and it uses the
        ' higher factor from 240 up; for example, n = 2 and l = 270 give 2 * 7.9 = 15.8. An
        ' unknown typ gives 0.
        Select Case typ
            Case "SBN 120/120"
                ' The two Cases cover every Integer, so this inner Select always returns; l = 239
                ' gives 6.7 per piece and l = 240 gives 7.9.
                Select Case l
                    Case Is < 240
                        ' n is Integer and the factor a Double, so the product is a Double; n = 0
                        ' gives 0 and a negative n gives a negative result, as nothing checks n.
                        Return n * 6.7

                    Case Is >= 240
                        Return n * 7.9
                End Select
            Case "SBN 100/120"

                ' l is ignored for this type and the two that follow.
                Return n * 5.2

            Case "SBN 72/120"

                Return n * 1.96

            Case "SBN 72/180"

                Return n * 3.5
            Case Else
                Return 0
        End Select

    End Function

    ''' <summary>
    ''' Uses the same typ strings and the same 240 split for SBN 120/120 as Dobor_Nadproza_Mrd, with
    ''' its own factors; for example, n = 1 and l = 200 give 4.3.
    ''' </summary>
    Function Dobor_Nadproza_Mcr(ByVal typ As String, ByVal l As Integer, ByVal n As Integer) As Double
        Select Case typ
            Case "SBN 120/120"
                ' As in Dobor_Nadproza_Mrd, 240 itself takes the higher factor, so n = 1 and l =
                ' 240 give 5.7.
                Select Case l
                    Case Is < 240
                        Return n * 4.3

                    Case Is >= 240
                        Return n * 5.7
                End Select
            Case "SBN 100/120"

                Return n * 3.7

            Case "SBN 72/120"

                Return n * 1.62

            Case "SBN 72/180"

                Return n * 2.8
            Case Else
                Return 0
        End Select

    End Function

    ''' <summary>
    ''' Uses the same typ and l split again; for example, n = 3 of SBN 72/180 gives 3 * 6.6 = 19.8
    ''' for any l.
    ''' </summary>
    Function Dobor_Nadproza_V(ByVal typ As String, ByVal l As Integer, ByVal n As Integer) As Double
        Select Case typ
            Case "SBN 120/120"
                ' The step at 240 changes the factor from 20.2 to 21.8; n = 2 and l = 240 give
                ' 43.6.
                Select Case l
                    Case Is < 240
                        Return n * 20.2

                    Case Is >= 240
                        Return n * 21.8
                End Select
            Case "SBN 100/120"

                Return n * 18.2

            Case "SBN 72/120"

                Return n * 11.3

            Case "SBN 72/180"

                Return n * 6.6
            Case Else
                Return 0
        End Select

    End Function

    ''' <summary>
    ''' The factor per n is chosen by bands of l. Unlike Dobor_Nadproza_l, an l past the last band
    ''' returns 0 with no message. For example, SBN 100/120 with l = 100 and n = 2 gives 17.64.
    ''' </summary>
    Function Dobor_Nadproza_Mka(ByVal typ As String, ByVal l As Integer, ByVal n As Integer) As Double
        Select Case typ
            Case "SBN 120/120"
                ' These bounds match those of Dobor_Nadproza_l, so any l that gets a listed length
                ' there also finds a band here, but past 390 this gives 0 where Dobor_Nadproza_l
                ' still returns 420.
                Select Case l
                    Case Is <= 80
                        ' Each band's factor is multiplied by n; for example n = 2 and l = 90 take
                        ' the Is <= 100 band and give 27.7.
                        Return n * 16.49
                    Case Is <= 100
                        Return n * 13.85
                    Case Is <= 120
                        Return n * 12.09
                    Case Is <= 150
                        Return n * 10.33
                    Case Is <= 180
                        Return n * 9.15
                    Case Is <= 210
                        Return n * 9.42
                    Case Is <= 240
                        Return n * 8.79
                    Case Is <= 270
                        Return n * 8.31
                    Case Is <= 300
                        Return n * 7.92
                    Case Is <= 330
                        Return n * 7.6
                    Case Is <= 360
                        Return n * 7.34
                    Case Is <= 390
                        Return n * 7.12
                    Case Else
                        Return 0
                End Select
            Case "SBN 100/120"

                Select Case l
                    Case Is <= 80
                        Return n * 10.36
                    Case Is <= 100
                        Return n * 8.82
                    Case Is <= 120
                        Return n * 7.72
                    Case Is <= 150
                        Return n * 6.73
                    Case Is <= 180
                        Return n * 6
                    Case Is <= 210
                        Return n * 5.46
                    Case Is <= 240
                        Return n * 5.02
                    Case Is <= 270
                        Return n * 4.67
                    Case Is <= 300
                        Return n * 4.35
                    Case Is <= 330
                        Return n * 4.07
                    Case Is <= 360
                        Return n * 3.82
                    Case Is <= 390
                        Return n * 3.57
                    Case Else
                        Return 0
                End Select

            Case "SBN 72/120"
                ' The 72 types stop at 300 here as in Dobor_Nadproza_l; l = 300 and n = 1 give
                ' 1.54, while l = 301 gives 0.
                Select Case l
                    Case Is <= 80
                        Return n * 3.57
                    Case Is <= 100
                        Return n * 3.01
                    Case Is <= 120
                        Return n * 2.64
                    Case Is <= 150
                        Return n * 2.27
                    Case Is <= 180
                        Return n * 2.03
                    Case Is <= 210
                        Return n * 1.85
                    Case Is <= 240
                        Return n * 1.72
                    Case Is <= 270
                        Return n * 1.62
                    Case Is <= 300
                        Return n * 1.54
                    Case Else
                        Return 0
                End Select

            Case "SBN 72/180"

                ' l = 180 is still in the Is <= 180 band, so n = 4 gives 4 * 3.5 = 14.
                Select Case l
                    Case Is <= 80
                        Return n * 6.15
                    Case Is <= 100
                        Return n * 5.23
                    Case Is <= 120
                        Return n * 4.6
                    Case Is <= 150
                        Return n * 3.95
                    Case Is <= 180
                        Return n * 3.5
                    Case Is <= 210
                        Return n * 3.14
                    Case Is <= 240
                        Return n * 2.85
                    Case Is <= 270
                        Return n * 2.6
                    Case Is <= 300
                        Return n * 2.37
                    Case Else
                        Return 0
                End Select

            ' An unknown typ returns 0, the same value as an l past the table, so the result alone
            ' does not show which case occurred.
            Case Else
                Return 0
        End Select
    End Function

    ''' <summary>
    ''' Any class string other than the three listed returns 0. Beton_fctm, Beton_pelzanie and
    ''' Beton_fck use the same three keys, so the strings must match exactly.
    ''' </summary>
    Public Function Beton_Ecm(ByVal Beton As String) As Double
        ' Each class maps to one constant; for example "20/25" gives 30.
        Select Case Beton
            Case "16/20"
                Return 29
            Case "20/25"
                Return 30
            Case "25/30"
                Return 31
            Case Else
                Return 0
        End Select
    End Function

    ''' <summary>
    ''' Uses the same three keys as Beton_Ecm; "25/30" gives 2.6, and any other string gives 0.
    ''' </summary>
    Public Function Beton_fctm(ByVal Beton As String) As Double
        Select Case Beton
            Case "16/20"
                Return 1.9
            Case "20/25"
                Return 2.2
            Case "25/30"
                Return 2.6
            Case Else
                Return 0
        End Select
    End Function

    ''' <summary>
    ''' h0 is multiplied by 1000 before it is compared with 150, 200 and 250; for example, h0 = 0.18
    ''' becomes 180 and gives 3.3 for 16/20.
    ''' </summary>
    Public Function Beton_pelzanie(ByVal Beton As String, ByVal h0 As Double) As Double
        ' h0 is passed ByVal, so this scaling changes only the local copy and the caller's value
        ' is untouched.
        h0 = h0 * 1000
        Select Case Beton
            Case "16/20"
                ' Bands use strict less-than, so a scaled value of exactly 150 misses Is < 150 and
                ' takes the next band; an h0 of zero or below gives 3.5.
                Select Case h0
                    Case Is < 150
                        Return 3.5
                    Case Is < 200
                        Return 3.3
                    Case Is < 250
                        Return 3.1
                End Select
            Case "20/25"
                ' Same bands as for 16/20 with lower values; a scaled h0 of 220 gives 2.9.
                Select Case h0
                    Case Is < 150
                        Return 3.2
                    Case Is < 200
                        Return 3
                    Case Is < 250
                        Return 2.9
                End Select
            Case "25/30"
                Select Case h0
                    Case Is < 150
                        Return 3
                    Case Is < 200
                        Return 2.8
                    Case Is < 250
                        Return 2.6
                End Select
        End Select

        ' This is reached for an unknown class and also when the scaled h0 is 250 or more, so 0
        ' covers both cases.
        Return 0
    End Function
    ''' <summary>
    ''' Returns the first number of the class string as a Double, so "25/30" gives 25; other strings
    ''' give 0.
    ''' </summary>
    Public Function Beton_fck(ByVal Beton As String) As Double
        Select Case Beton
            Case "16/20"
                Return 16
            Case "20/25"
                Return 20
            Case "25/30"
                Return 25
            Case Else
                Return 0
        End Select

    End Function

End Module
