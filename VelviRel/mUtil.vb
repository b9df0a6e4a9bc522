Option Explicit On
Imports Microsoft.VisualBasic
Imports System.Reflection
Imports System.Windows.Forms
Imports System
Imports System.IO

''' <summary>
''' Shared helpers for the whole application. Module fields initialise in declaration order, so each
''' path below must stay after the paths it is built from.
''' </summary>
Module mUtil

#Region "Declaration"

'*Declaration of global constants
    Public Const cst_NumComPorts As Integer = 20          'Amount of ComPorts scanned in case of COM autodetection
#End Region

#Region "API and DLL Call"

    'Gets the value of a specified variable in an .ini file
    Declare Function GetPrivateProfileInt Lib "kernel32" Alias _
    "GetPrivateProfileIntA" (ByVal lpApplicationName As String, _
        ByVal lpKeyName As String, ByVal nDefault As Integer, _
            ByVal lpFileName As String) As Integer
    'Gets the value of a specified string in an .ini file
    Declare Function GetPrivateProfileString Lib "kernel32" Alias _
    "GetPrivateProfileStringA" (ByVal lpApplicationName As String, _
        ByVal lpKeyName As String, ByVal lpDefault As String, _
            ByVal lpReturnedString As String, ByVal nSize As Integer, _
                ByVal lpFileName As String) As Integer
    'Waits approximately the specified number of milliseconds
    Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

#End Region

#Region "Language Specific constants"

    'Section names
    Public Const cst_MESSAGE_SECTION As String = "MESSAGES"

    'Error without ini language file
    Public Const cst_NO_LANGUAGE_FILE As String = _
    "Language file not found, please check your installation"

    'Language Message header
    Public Const cst_VELVIREL_ERROR As String = "VelviRel Error"
    Public Const cst_VELVIREL_INFO As String = "VelviRel Info"
    Public Const cst_VELVIREL_QUESTION As String = "VelviRel Question"
    Public Const cst_VELVIREL_WARNING As String = "VelviRel Warning"

    '<*** Error section ***>
    Public Const cst_ERR_COM_PORT_NOT_VALID As String = "ERR0000"
    Public Const cst_ERR_NO_DEVICE_RESPONSE As String = "ERR0001"
    Public Const cst_ERR_NO_DEVICE_CONNECT As String = "ERR0002"

    '<*** Info and Warning section ***>
    Public Const cst_MSG_START_SCAN_POLL As String = "MSG0001"
    Public Const cst_MSG_FOUND_POLL_ADDR As String = "MSG0002"
    Public Const cst_MSG_RESET_POLL_ADDR As String = "MSG0003"
    Public Const cst_MSG_INVALID_SELECTION1 As String = "MSG0004"
    Public Const cst_MSG_INVALID_SELECTION2 As String = "MSG0005"
    Public Const cst_MSG_INVALID_SELECTION3 As String = "MSG0006"
    Public Const cst_MSG_INVALID_SELECTION4 As String = "MSG0007"
    Public Const cst_MSG_MODIFY_PARAM As String = "MSG0008"
    Public Const cst_MSG_FLOW_RANGE_WARNING As String = "MSG0009"
    Public Const cst_MSG_NOT_A_NUMBER As String = "MSG0010"
    Public Const cst_MSG_SELECT_RANGE As String = "MSG0011"
    Public Const cst_MSG_TRANSMITTER_START As String = "MSG0012"
    Public Const cst_MSG_NUMBER_OUT_RANGE As String = "MSG0013"
    Public Const cst_MSG_WRITE_WARNING As String = "MSG0014"
    Public Const cst_MSG_ACTIVATE_WARNING As String = "MSG0015"
    Public Const cst_MSG_ZEROING_ACTIVE As String = "MSG0016"
    Public Const cst_MSG_WARNING_SETUP As String = "MSG0017"
    Public Const cst_MSG_ASK_CHANGES As String = "MSG0018"
    Public Const cst_MSG_SET_DEFAULT As String = "MSG0019"
    Public Const cst_MSG_DOWNLOAD_ABORTED As String = "MSG0020"
    Public Const cst_MSG_INVALID_PASSWORD As String = "MSG0021"
    Public Const cst_MSG_WARNING_TEST As String = "MSG0022"
    Public Const cst_MSG_TRANSMITTER_SETUP As String = "MSG0023"

#End Region

#Region "Global Variables" 'Variables used throughout the application

    Public g_bCommunicationOK As Boolean
    ''' <summary>
    ''' The upper bound is 255, so each bank holds 256 entries, indexed 0 to 255.
    ''' </summary>
    Public g_Register_bank_0(255) As Short 'Access data shadow bank 0
    Public g_Register_bank_1(255) As Short 'Access data shadow bank 1

#End Region

#Region "Paths and Filenames" 'Path and Filename constants

    Public cst_DEFAULT_PATH_APP As String = My.Application.Info.DirectoryPath
    ''' <summary>
    ''' The settings ini file is built from this path, so ComPort and window settings live in the
    ''' user's temporary folder.
    ''' </summary>
    Public cst_DEFAULT_PATH_TMP As String = My.Computer.FileSystem.SpecialDirectories.Temp
    'Path to userdata folder
    Public cst_DEFAULT_PATH_USERDATA As String = _
        My.Computer.FileSystem.SpecialDirectories.MyDocuments & _
        "\VelviRel"
    'Icon filename with path
    Public str_ICON_FILE As String = _
        cst_DEFAULT_PATH_APP & "\HART.ico"
    'English language filename with path
    Public str_ENG_LANG_FILE As String = _
        cst_DEFAULT_PATH_APP & "\English.ini"
    'Help filename with path
    Public str_ENG_HELP_FILE As String = _
        cst_DEFAULT_PATH_APP & "\VelviRelHARTEng.rtf"
    'Initialisation file for ComPort and windows location
    Public str_VELVIREL_INI_FILE As String = _
        cst_DEFAULT_PATH_TMP & "\VelvirelHART.ini"
    'Actual language filename with path
    Public str_LanguageFile As String = _
        str_ENG_LANG_FILE

#End Region

#Region "Utils"

'Disable and Enable all the control of a form

    Public Sub DisableAllControls(ByRef frm_CurrentForm As Object)
        Dim ctrl_Control As Control
        On Error GoTo ErrHandler
        For Each ctrl_Control In frm_CurrentForm.Controls 'All contols on the form
            ' Only buttons, combo boxes and check boxes are switched. Every other control is
            ' searched recursively, which reaches controls nested inside group boxes and panels.
            If TypeOf ctrl_Control Is Button Or
                    TypeOf ctrl_Control Is ComboBox Or
                    TypeOf ctrl_Control Is CheckBox Then
                With ctrl_Control 'If one of the above control then disable
                    .Enabled = False
                End With
            Else
                DisableAllControls(ctrl_Control)
            End If
        Next ctrl_Control
        Exit Sub
ErrHandler:
        ' The error goes to GlobalErrorHandler first. Then error 32004 is raised so the caller's
        ' own handler runs too.
        GlobalErrorHandler(Err.Number, Err.GetException,
            MethodBase.GetCurrentMethod.Name, Erl, Nothing)
        Error 32004
    End Sub

    Public Sub EnableAllControls(ByRef frm_CurrentForm As Object)
        Dim ctrl_Control As Control
        On Error GoTo ErrHandler
        For Each ctrl_Control In frm_CurrentForm.Controls 'All contols on the form
            ' This must cover the same control types as DisableAllControls, so a form comes back
            ' exactly as it was before disabling.
            If TypeOf ctrl_Control Is Button Or
                    TypeOf ctrl_Control Is ComboBox Or
                    TypeOf ctrl_Control Is CheckBox Then
                With ctrl_Control
                    .Enabled = True
                End With
            Else
                EnableAllControls(ctrl_Control)
            End If
        Next ctrl_Control
        Exit Sub
ErrHandler:
        GlobalErrorHandler(Err.Number, Err.GetException,
            MethodBase.GetCurrentMethod.Name, Erl, Nothing)
        Error 32004
    End Sub

'Return the content of an option in the given ini file

    Public Function GetEntry(ByRef str_FileName As String, _
        ByRef str_Section As String, _
        ByRef str_SectionEntry As String) As String
        Dim i_NbChar As Integer
        Dim str_Temp As String
        ' The buffer length caps the size of an entry that can be read. A longer entry comes back
        ' cut to fit the buffer.
        str_Temp = New String(CChar(vbNullChar), 32768)
        On Error GoTo Err_program
        'Get the section entry
        i_NbChar = GetPrivateProfileString(str_Section, str_SectionEntry,
            " ", str_Temp, Len(str_Temp), str_FileName)
        ' The API returns the number of characters copied, not counting the terminating null.
        ' Cutting at that count drops the unused null padding.
        If i_NbChar > 0 Then
            GetEntry = str_Temp.Substring(0, i_NbChar)
        Else
            GetEntry = ""
        End If
        Exit Function
Err_program:
        ' Any failure gives "" instead of an error, so callers cannot tell a failed read from an
        ' empty entry.
        GetEntry = ""
    End Function

'Search a text in the actual selected language file

    Public Function GetLangText(ByRef str_Section As String,
            ByRef str_SectionEntry As String) As String
        On Error GoTo ErrHandler
        GetLangText = GetEntry(str_LanguageFile, str_Section,
            str_SectionEntry)
        Exit Function
ErrHandler:
        GetLangText = ""
    End Function

'Search a message in the actual selected language file

    Public Function GetMsgText(ByRef str_SectionEntry As String) As String
        On Error GoTo ErrHandler
        Dim str_ActualMsg As String
        'Get the section entry
        'If the message is possibly multiline, it should be stored in the ini file
        'as a single line with "#" in place of carriage return linefeed to make 
        'sure the configuration function recreate the ini file properly.
        str_ActualMsg =
            GetEntry(str_LanguageFile, cst_MESSAGE_SECTION, str_SectionEntry)
        ' Each "#" becomes a line break, so a message text can never show a literal "#".
        GetMsgText = str_ActualMsg.Replace("#", vbCrLf)
        Exit Function
ErrHandler:
        GetMsgText = ""
    End Function

'Return a string containing the hex value passed as first parameter
    'Hex: Hex value
    'Format: 0 = Hex, 1 = 0xHex, 2 = HexH, 3 = Hex padded with leading spaces
    'LenghtString: number of character returned (padded with leading Zeros), 0 = automatic

    Public Function Hex2Str(ByVal l_Hex As Integer, l_Format As Integer,
            ByVal l_LenghtString As Integer) As String
        Dim l_HexLen As Integer         'Lenght of the hex string
        Dim l_MaxLong As Integer        'Max long of string returned
        Dim l_LeadingChar As Integer    'Number of leading characters
        Dim str_Hex As String      'Temporary hex string
        Hex2Str = ""
        On Error GoTo ErrHandler
        'If l_LenghtString = 4 => 0000 -> FFFF
        'If l_LenghtString = 8 => 00000000 -> FFFFFFFF
        'By default 0 => should detect the max lenght to be displayed
        If l_Hex > &HFFFF Or l_Hex < 0 Then
            ' Negative values need 8 digits because Hex gives their 32-bit two's complement. For
            ' example, -1 gives "FFFFFFFF".
            l_MaxLong = 8
        Else
            l_MaxLong = 4
        End If
        If l_LenghtString > 0 Then
            ' A requested length never truncates. If it is shorter than the digit count, the
            ' padding is just zero.
            l_MaxLong = l_LenghtString
        End If
        'padding
        str_Hex = Hex(l_Hex)
        l_HexLen = Len(str_Hex)
        ' For example, with Hex2Str(&H1A, 1, 0) the length is 4 and the digits are "1A", so there
        ' are 2 leading characters and the result is "0x001A". Hex2Str(&H12345, 2, 0) gives
        ' "00012345H".
        l_LeadingChar = max(0, l_MaxLong - l_HexLen)
        'Format selection
        If l_Format = 0 Then
            Hex2Str = New String("0"c, l_LeadingChar) & str_Hex
        ElseIf l_Format = 1 Then
            Hex2Str = "0x" & New String("0"c, l_LeadingChar) & str_Hex
        ElseIf l_Format = 2 Then
            Hex2Str = New String("0"c, l_LeadingChar) & str_Hex & "H"
        ElseIf l_Format = 3 Then
            Hex2Str = New String(" "c, l_LeadingChar) & str_Hex
        Else
            ' Any format number other than 0 to 3 gives an empty string, not an error.
            Hex2Str = ""
        End If
        Exit Function
ErrHandler:
        GlobalErrorHandler(Err.Number, Err.GetException,
            MethodBase.GetCurrentMethod.Name, Erl, Nothing)
        Error 32004
    End Function

'Check if a form is already loaded

    Public Function IsFormLoaded(ByRef frm_FormToCheck As Form) As Boolean
        Dim i_NbFrm As Integer
        On Error GoTo ErrHandler
        IsFormLoaded = False
        ' Nothing is treated as not loaded rather than raising an error.
        If frm_FormToCheck Is Nothing Then Exit Function
        For i_NbFrm = 0 To My.Application.OpenForms.Count - 1
            ' Forms are matched by Tag, not by instance. Another open form with the same Tag
            ' counts as loaded, so each form needs its own Tag.
            If My.Application.OpenForms.Item(i_NbFrm).Tag =
                    frm_FormToCheck.Tag Then
                IsFormLoaded = True
                Exit Function
            End If
        Next
        Exit Function
ErrHandler:
        GlobalErrorHandler(Err.Number, Err.GetException,
            MethodBase.GetCurrentMethod.Name, Erl, Nothing)
        Error 32004
    End Function

'Look for the maximum of two value
    Public Function max(ByVal a As Integer, ByVal b As Integer) As Integer
        If (a > b) Then
            max = a
        Else
            max = b
        End If
    End Function

'Set the language of the form with the form tag
'based on the settings from the language-file

    Public Sub ReadLanguageFile(ByRef frm_CurrentForm As Form)
        Dim str_Text As String
        Dim str_FormTag As String
        On Error GoTo ErrHandler
        str_FormTag = CStr(frm_CurrentForm.Tag)
        ' The form Tag is both the section name and the key, so each form's title lives under an
        ' entry named like its own section.
        str_Text = GetLangText(str_FormTag, str_FormTag)
        'Display only if the entry exist
        If Not str_Text.Equals("") Then
            frm_CurrentForm.Text = str_Text
        End If
        Exit Sub
ErrHandler:
        GlobalErrorHandler(Err.Number, Err.GetException,
            MethodBase.GetCurrentMethod.Name, Erl, Nothing)
        Error 32004
    End Sub

'Return the left part of a string

    Public Function StrLeft(ByRef str_String As String,
                            ByVal i_Size As Integer) As String
        'Purpose : To mimic substr function in vbscript

        'Return the extracted string

        On Error GoTo ErrHandler
        ' Unlike Left, a size beyond the string length, a negative size or a Nothing string
        ' returns "" rather than a shorter string. For example, StrLeft("ABC", 5) gives "".
        StrLeft = str_String.Substring(0, i_Size)
        Exit Function
ErrHandler:
        StrLeft = ""
    End Function

'Return a part of a string from a 1-based start position

    Public Function StrMid(ByRef str_String As String,
                           ByVal i_Start As Integer,
                           Optional ByVal i_Size As Integer = -1) As String
        'Purpose : To mimic substr function in vbscript

        'Return the extracted string

        On Error GoTo ErrHandler

        If i_Size >= 0 Then
            ' The start position is 1-based, so StrMid("ABCDE", 2, 3) gives "BCD". Any
            ' out-of-range start or size returns "".
            StrMid = str_String.Substring(i_Start - 1, i_Size)
        Else
            ' A negative size, including the default of -1, takes everything from the start
            ' position to the end.
            StrMid = str_String.Substring(i_Start - 1)
        End If

        Exit Function
ErrHandler:
        StrMid = ""
    End Function

'Return the right part of a string

    Public Function StrRight(ByRef str_String As String,
                             ByVal i_Size As Integer) As String
        'Purpose : To mimic substr function in vbscript

        'Return the extracted string
        On Error GoTo ErrHandler
        ' A size larger than the string returns "" rather than the whole string. For example,
        ' StrRight("ABC", 2) gives "BC", while StrRight("ABC", 5) gives "".
        StrRight =
            str_String.Substring(str_String.Length - i_Size, i_Size)
        Exit Function
ErrHandler:
        StrRight = ""
    End Function
#End Region

End Module
