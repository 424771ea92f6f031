' Reads a drive's volume serial number through the Win32 GetVolumeInformation call. RecupIdHdd
' uses the first three characters of the path as the root, such as "C:\", and returns the serial
' as an Integer.
Imports System.Runtime.InteropServices

Module NumSerieDisqueDur
    Private Declare Function GetVolumeInformation Lib "kernel32" Alias "GetVolumeInformationA" _
                (ByVal lpRootPathName As String, _
                ByVal lpVolumeNameBuffer As String, _
                ByVal nVolumeNameSize As Int32, _
                ByRef lpVolumeSerialNumber As Int32, _
                ByRef lpMaximumComponentLength As Int32, _
                ByRef lpFileSystemFlags As Int32, _
                ByVal lpFileSystemNameBuffer As String, _
                ByVal nFileSystemNameSize As Int32) As Int32

    Public Function RecupIdHdd(ByRef sLecteur As String) As Integer
        Dim sIdDiskDur As String
        Dim idHdd As Integer
        Dim sNomDuDisque As String
        Dim sFormatDuDisque As String

        ' Filled with 255 null characters to match the sizes passed to the API.
        sNomDuDisque = New String(Chr(0), 255)
        sFormatDuDisque = New String(Chr(0), 255)

        Call GetVolumeInformation(Left(sLecteur, 3), sNomDuDisque, 255, idHdd, 0, 0, sFormatDuDisque, 255)

        ' Keeps the text before the first null that the API left in the buffer.
        sNomDuDisque = Left(sNomDuDisque, InStr(1, sNomDuDisque, Chr(0)) - 1)
        sFormatDuDisque = Left(sFormatDuDisque, InStr(1, sFormatDuDisque, Chr(0)) - 1)
        ' Str puts a leading space before non-negative numbers, and Trim removes it before CInt
        ' converts back.
        sIdDiskDur = Str(idHdd)
        sIdDiskDur = Trim(sIdDiskDur)

        Return CInt(sIdDiskDur)

    End Function
End Module
