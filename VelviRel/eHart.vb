''' <summary>
''' HART command and action numbers that the setup screen sends through the control.
''' </summary>
Public Enum eHartCommand
    COM_003_READ_DATA = 3
    ACTION_11_SAVE_DATA_TO_INSTRUMENT = 11
    COM_019_SET_DEVICE_NUMBER = 19
    COM_038_RESET_CONFIG_CHANGED = 38
    COM_128_SET_SERIAL_NUMBER = 128
    COM_133_SET_RUN_TIME_TOTALIZER = 133
    COM_255_RESET_TRANSMITTER = 255
End Enum

''' <summary>
''' Result of a transaction as the control reports it in cComResult.
''' </summary>
Public Enum eHartResult
    RESULT_1_SUCCESS = 1
    RESULT_2_ERROR = 2
End Enum
