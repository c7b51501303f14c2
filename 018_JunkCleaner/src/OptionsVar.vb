''' <summary>
''' Scan restrictions set in frmOptions and read by the scanner.
''' </summary>
Module OptionsVar
    Public blnSkipSysFiles As Boolean
    Public blnSkipReadOnly As Boolean
End Module
