' Turns numeric unit codes into short unit labels and checks whether a device link can be used, as
' part of the frmVelviRel form. UnitCode is a self-contained lookup over a string code.
' IsCommunicationPossible starts an action on the shared HART object by setting cAction, waits on
' its cBusy flag and reads cComResult, then lets the global g_bCommunicationOK flag force a
' positive answer. Both methods pass any exception to mError.GlobalErrorHandler and then raise
' error 32004, so a failure reaches the caller as a runtime error rather than as a return value.
Partial Friend Class frmVelviRel
    Inherits MdiChildForm

#Region "Application Specific Code"
    ''' <summary>
    ''' Matches Code against exact decimal strings, so inputs such as "074", " 74" or "74.0" match
    ''' no Case. A listed code gives its label, some codes such as 114 or 121 give "-", and every
    ''' other input gives a single space. Code is passed ByRef but is only read here.
    ''' </summary>
    Public Function UnitCode(ByRef Code As String) As String
        Const cElementName As String = "UnitCode"

        ' Every path through the Select assigns a result, because Case Else catches all other
        ' inputs. On an exception error 32004 is raised instead, so callers do not normally
        ' receive this empty string.
        UnitCode = ""

        Try
            Select Case Code
                ' Select Case takes the first matching Case, so inputs "73" and "74" are decided
                ' by these two entries and return "kg_sec" and "kg_min".
                Case "74"   ' Larger Mass Flow Units
                    UnitCode = "kg_min"
                Case "73"
                    UnitCode = "kg_sec"
                ' From here the codes mostly ascend and are grouped by quantity: pressure 1 to 14,
                ' volume flow 15 to 31, temperature 32 to 35, then electrical and other units. For
                ' example, "6" returns "psi".
                Case "1"   ' Unit Values for Pressure
                    UnitCode = "InH2O"
                Case "2"
                    UnitCode = "InHg"
                Case "3"
                    UnitCode = "FtH2O"
                Case "4"
                    UnitCode = "mmH2O"
                Case "5"
                    UnitCode = "mmHg"
                Case "6"
                    UnitCode = "psi"
                Case "7"
                    UnitCode = "bar"
                Case "8"
                    UnitCode = "mbar"
                Case "9"  'Larger Pressure Units
                    UnitCode = "g_SqCm"
                Case "10"
                    UnitCode = "kg_SqCm"
                Case "11"
                    UnitCode = "PA"
                Case "12"
                    UnitCode = "kPA"
                Case "13"
                    UnitCode = "torr"
                Case "14"
                    UnitCode = "ATM"
                Case "15"   'Volume Flow Unit Values
                    UnitCode = "CuFt_min"
                Case "16"
                    UnitCode = "gal_min"
                Case "17"
                    UnitCode = "l_min"
                Case "18"
                    UnitCode = "ImpGal_min"
                Case "19"
                    UnitCode = "CuMtr_hr"
                Case "20"  'Larger Volume Flow Units
                    UnitCode = "ft_s"
                Case "21"
                    UnitCode = "mtr_s"
                Case "22"
                    UnitCode = "gal_s"
                Case "23"
                    UnitCode = "MilGal_day"
                Case "24"
                    UnitCode = "l_s"
                Case "25"
                    UnitCode = "MilL_day"
                Case "26"
                    UnitCode = "CuFt_s"
                Case "27"
                    UnitCode = "CuFt_day"
                Case "28"
                    UnitCode = "CuMtr_s"
                Case "29"
                    UnitCode = "CuMtr_day"
                Case "30"
                    UnitCode = "ImpGal_hr"
                Case "31"
                    UnitCode = "ImpGal_da"
                Case "32"   'Temperature Units
                    UnitCode = "degC"
                Case "33"
                    UnitCode = "degF"
                Case "34"
                    UnitCode = "degR"
                Case "35"
                    UnitCode = "Kelvin"
                Case "36"
                    UnitCode = "mV"
                Case "37"
                    UnitCode = "Ohm"
                Case "38"
                    UnitCode = "Hz"
                Case "39"
                    UnitCode = "mA"
                Case "40"   'Larger Volume Units
                    UnitCode = "gal"
                Case "41"
                    UnitCode = "liter"
                Case "42"
                    UnitCode = "ImpGal"
                Case "43"
                    UnitCode = "CuMtr"
                Case "44"
                    UnitCode = "f"
                Case "45"
                    UnitCode = "meter"
                Case "46"
                    UnitCode = "bbl"
                Case "47"
                    UnitCode = "in"
                Case "48"
                    UnitCode = "cm"
                Case "49"
                    UnitCode = "mm"
                Case "50"
                    UnitCode = "min"
                Case "51"
                    UnitCode = "sec"
                Case "52"
                    UnitCode = "hr"
                Case "53"
                    UnitCode = "day"
                Case "54"
                    UnitCode = "centi_stokes"
                Case "55"
                    UnitCode = "cpoise"
                Case "56"
                    UnitCode = "uMho"
                Case "57"
                    UnitCode = "Percent"
                Case "58"
                    UnitCode = "v"
                Case "59"
                    UnitCode = "pH"
                Case "60"
                    UnitCode = "gram"
                Case "61"
                    UnitCode = "kg"
                Case "62"
                    UnitCode = "MetTon"
                Case "63"
                    UnitCode = "lb"
                Case "64"
                    UnitCode = "ShTon"
                Case "65"
                    UnitCode = "LTon"
                ' No Case exists for 66 to 69, so those codes reach Case Else and return a single
                ' space.
                Case "70"
                    UnitCode = "g_s"   'Mass Flow
                Case "71"
                    UnitCode = "g_min"
                Case "72"
                    UnitCode = "g_hr"
                Case "73"
                    UnitCode = "kg_s"
                Case "74"
                    UnitCode = "kg_min"
                Case "75"
                    UnitCode = "kg_hr"
                Case "76"
                    UnitCode = "kg_day"
                Case "77"
                    UnitCode = "MetTon_min"
                Case "78"
                    UnitCode = "MetTon_hr"
                Case "79"
                    UnitCode = "MetTon_day"
                Case "80"
                    UnitCode = "lb_s"
                Case "81"
                    UnitCode = "lb_min"
                Case "82"
                    UnitCode = "lb_hr"
                Case "83"
                    UnitCode = "lb_day"
                Case "84"
                    UnitCode = "ShTon_min"
                Case "85"
                    UnitCode = "ShTon_hr"
                Case "86"
                    UnitCode = "ShTon_day"
                Case "87"
                    UnitCode = "LTon_hr"
                Case "88"
                    UnitCode = "LTon_day"
                ' 89 returns the literal text "reserved", not an empty value, so a caller that
                ' displays the result shows that word.
                Case "89"
                    UnitCode = "reserved"
                Case "90"
                    UnitCode = "SGU"
                Case "91"  'Density units
                    UnitCode = "g_CuCm"
                Case "92"
                    UnitCode = "kg_CuMtr"
                Case "93"
                    UnitCode = "lb_gal"
                Case "94"
                    UnitCode = "lb_CuFt"
                Case "95"
                    UnitCode = "g_ml"
                Case "96"
                    UnitCode = "kg_l"
                Case "97"
                    UnitCode = "g_l"
                Case "98"
                    UnitCode = "lb_Culn"
                Case "99"
                    UnitCode = "ShTon_CuYd"
                Case "100"  'Mining Density Units
                    UnitCode = "degTwad"
                Case "101"
                    UnitCode = "degBrix"
                Case "102"
                    UnitCode = "degBaum_hv"
                Case "103"
                    UnitCode = "degBaum_lt"
                Case "104"
                    UnitCode = "degAPI"
                Case "105"
                    UnitCode = "Percent_sol_wt"
                Case "106"
                    UnitCode = "Percent_sol_vol"
                Case "107"
                    UnitCode = "degBall"
                Case "108"  'Proof Density Units
                    UnitCode = "proof_vol"
                Case "109"
                    UnitCode = "proof_mass"
                Case "110"
                    UnitCode = "bush"
                Case "111"
                    UnitCode = "CuYd"
                Case "112"  ' Cubic Unit Values
                    UnitCode = "CuFt"
                Case "113"
                    UnitCode = "Culn"
                ' 114 returns "-", while 115 to 118 have no Case and return " ". A caller testing
                ' for an unassigned slot therefore has to handle both strings, and also "reserved"
                ' for 119.
                Case "114"  'Empty Unit
                    UnitCode = "-"
                Case "119"
                    UnitCode = "reserved"
                Case "120"
                    UnitCode = "mtr_hr"
                Case "121"  'Empty Space
                    UnitCode = "-"
                Case "129"
                    UnitCode = "reserved"
                Case "130"
                    UnitCode = "CuFt_hr"
                Case "131"
                    UnitCode = "CuMtr_min"
                Case "132"  'Larger Volume Flow Units
                    UnitCode = "bbl_s"
                Case "133"
                    UnitCode = "bbl_min"
                Case "134"
                    UnitCode = "bbl_hr"
                Case "135"
                    UnitCode = "bbl_day"
                Case "136"
                    UnitCode = "gal_hr"
                Case "137"
                    UnitCode = "ImpGal_s"
                Case "138"
                    UnitCode = "l_hr"
                Case "139"  'Empty space
                    UnitCode = "-"
                Case "149"
                    UnitCode = "reserved"
                Case "150"
                    UnitCode = "percent_StmQual"
                Case "151"
                    UnitCode = "Ftin16"
                Case "152"
                    UnitCode = "CuFt_lb"
                Case "153"
                    UnitCode = "pico_farads"
                Case "154"  'Empty Space
                    UnitCode = "-"
                Case "159"
                    UnitCode = "reserved"
                Case "160"
                    UnitCode = "Percent_plato"
                Case "161"  'Empty Space
                    UnitCode = "-"
                ' Codes 162 to 233 have no Case and fall through to Case Else, returning a single
                ' space.
                Case "234"
                    UnitCode = "reserved"
                Case "235"
                    UnitCode = "gallons_per_day"
                Case "236"
                    UnitCode = "hecto_liter"
                Case "237"
                    UnitCode = "mega_pascals"
                Case "238"
                    UnitCode = "in_H2O_4_degrees_C"
                Case "239"
                    UnitCode = "mm_H2O_4_degrees_C"
                Case "240"  'Empty Space
                    UnitCode = "-"
                Case "249"
                    UnitCode = "reserved"
                ' 250 to 253 are the highest codes matched. Anything above 253, a negative number,
                ' an empty string or non-numeric text goes to Case Else.
                Case "250"
                    UnitCode = "not_used"
                Case "251"
                    UnitCode = "none"
                Case "252"
                    UnitCode = "unknown"
                Case "253"
                    UnitCode = "special"
                ' A single space marks an unlisted code. It is distinct from both "" and "-", so
                ' callers comparing results must use this exact value.
                Case Else
                    UnitCode = " "
            End Select

        Catch MyError As Exception
            ' Reports the exception with the current method name, the Erl() value and this form as
            ' context before anything is raised.
            mError.GlobalErrorHandler(Err.Number, MyError, System.Reflection.MethodBase.GetCurrentMethod.Name, Erl(), Me)
            ' Raises runtime error 32004 after logging, so the caller's own error handling
            ' receives the failure and no label is returned from this path.
            Error 32004
        End Try

    End Function

    ''' <summary>
    ''' Returns True when a fresh request on the HART object ends with RESULT_1_SUCCESS, or whenever
    ''' g_bCommunicationOK is True, and False otherwise. The caller is blocked until the object's
    ''' busy flag clears, although window messages keep being processed.
    ''' </summary>
    Public Function IsCommunicationPossible() As Boolean
        Const cElementName As String = "IsCommunicationPossible"
        ' Defaults to False. A busy object on entry, or a result that is neither success nor
        ' error, therefore reports no communication unless the global flag overrides it.
        Dim bSuccess As Boolean = False

        Try
            ' Starts a request only when the object is idle. If cBusy is nonzero on entry, no
            ' action is issued and the answer depends only on g_bCommunicationOK.
            If HART.cBusy = 0 Then
                ' Writing 1 to cAction is what requests the operation. cComResult is read only
                ' after cBusy has returned to zero.
                HART.cAction = 1
                ' While converts cBusy to Boolean, so any nonzero value keeps the loop running,
                ' and it ends only once cBusy reads zero. DoEvents lets pending messages, timers
                ' and user input run meanwhile, so other handlers on this form, including ones
                ' that call this method again, can execute before it returns.
                While HART.cBusy
                    System.Windows.Forms.Application.DoEvents()
                End While
                ' RESULT_1_SUCCESS gives True and RESULT_2_ERROR gives False. Any other result
                ' leaves bSuccess at its default of False.
                If HART.cComResult = eHartResult.RESULT_1_SUCCESS Then
                    bSuccess = True
                ElseIf HART.cComResult = eHartResult.RESULT_2_ERROR Then
                    bSuccess = False
                End If
            End If

            ' Checked after the request whatever its outcome, so a set global flag overrides an
            ' error. For example, cComResult = RESULT_2_ERROR with g_bCommunicationOK = True still
            ' returns True.
            If g_bCommunicationOK = True Then
                bSuccess = True
            End If

            IsCommunicationPossible = bSuccess

        Catch MyError As Exception
            ' Handled the same way as in UnitCode: the exception is logged with this method's
            ' name, then error 32004 propagates, so callers get a runtime error rather than False.
            mError.GlobalErrorHandler(Err.Number, MyError, System.Reflection.MethodBase.GetCurrentMethod.Name, Erl(), Me)
            Error 32004
        End Try

    End Function
#End Region

End Class
