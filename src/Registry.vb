''' <summary>
''' Finds the COM port that Windows assigned to a particular FTDI USB-serial device by reading its
''' PortName value from the registry's device enumeration keys. LocatePRITEVIOInterface tries a
''' fixed list of key paths in order and stops at the first one that yields a name. It parses the
''' port number out of that name and reports the result in two ways: as an R_INT_M_EC return value
''' and in the two module-level variables. Callers must run it before reading PRITEVIOComPortLabel
''' or PRITEVIOComPortNumber, because only this function sets them.
''' </summary>
Module Registry

    Public PRITEVIOComPortLabel As String
    Public PRITEVIOComPortNumber As Integer

    ''' <summary>
    ''' IntNumber &gt; 0 with ErrorCode 0 means the port was found. IntNumber 0 with ErrorCode 1
    ''' means it was not.
    ''' </summary>
    Public Structure R_INT_M_EC
        Public IntNumber As Integer
        Public ErrorCode As Integer
    End Structure


    Public Function LocatePRITEVIOInterface() As R_INT_M_EC
        '
        'Tries to locate the PRITEVIO interface (based on the vendor and the product IDs)
        'and returns its COM port id (number)
        Dim tmp_str As String

        ' Everything is reset first, so a failed call never leaves a port from an earlier
        ' successful call in place.
        LocatePRITEVIOInterface.IntNumber = 0
        LocatePRITEVIOInterface.ErrorCode = 0
        PRITEVIOComPortLabel = ""
        PRITEVIOComPortNumber = 0

        tmp_str = ""
        ' Each line queries only while no name has been found, so the first hit wins:
        ' CurrentControlSet is tried first, then ControlSet001 to 004, with several key spellings
        ' under each. A missing value gives String.Empty; a missing key makes GetValue return
        ' Nothing, which VB also treats as equal to "".
        If tmp_str = "" Then tmp_str = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Enum\FTDIBUS\VID_0403+PID_D758+04032005A\0000\Device Parameters", "PortName", String.Empty)
        If tmp_str = "" Then tmp_str = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Enum\FTDIBUS\VID_0403+PID_D758+\0000\Device Parameters", "PortName", String.Empty)
        If tmp_str = "" Then tmp_str = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Enum\FTDIBUS\VID_0403+PID_D758\0000\Device Parameters", "PortName", String.Empty)
        If tmp_str = "" Then tmp_str = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Enum\FTDIBUS\VID_0403+PID_D758+04032005A\0000\Device Parameters", "PortName", String.Empty)
        If tmp_str = "" Then tmp_str = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Enum\FTDIBUS\VID_0403+PID_D758+\0000\Device Parameters", "PortName", String.Empty)
        If tmp_str = "" Then tmp_str = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet002\Enum\FTDIBUS\VID_0403+PID_D758+04032005A\0000\Device Parameters", "PortName", String.Empty)
        If tmp_str = "" Then tmp_str = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet002\Enum\FTDIBUS\VID_0403+PID_D758+\0000\Device Parameters", "PortName", String.Empty)
        If tmp_str = "" Then tmp_str = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet003\Enum\FTDIBUS\VID_0403+PID_D758+04032005A\0000\Device Parameters", "PortName", String.Empty)
        If tmp_str = "" Then tmp_str = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet003\Enum\FTDIBUS\VID_0403+PID_D758+\0000\Device Parameters", "PortName", String.Empty)
        If tmp_str = "" Then tmp_str = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet004\Enum\FTDIBUS\VID_0403+PID_D758+04032005A\0000\Device Parameters", "PortName", String.Empty)
        If tmp_str = "" Then tmp_str = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet004\Enum\FTDIBUS\VID_0403+PID_D758+\0000\Device Parameters", "PortName", String.Empty)

        ' Mid skips the first three characters and Val reads the leading digits, so "COM12" gives
        ' 12. A name that was never found gives 0.
        LocatePRITEVIOInterface.IntNumber = Val(Mid(tmp_str, 4))
        'A string with an empty value nulls the entry in the Registry :-(, so we have to store the port label in a global variable
        If LocatePRITEVIOInterface.IntNumber > 0 Then
            'the USPI RS232 interface is found ...
            PRITEVIOComPortLabel = tmp_str
            PRITEVIOComPortNumber = LocatePRITEVIOInterface.IntNumber
            LocatePRITEVIOInterface.ErrorCode = 0
            Exit Function
        Else
            'the USPI RS232 interface is absent ...
            PRITEVIOComPortLabel = "PRITEVIO-USPI not installed"
            PRITEVIOComPortNumber = 0
            LocatePRITEVIOInterface.ErrorCode = 1
        End If

    End Function

End Module
