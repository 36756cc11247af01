' Installs a driver package from an INF path through the native DriverPackageInstall call.
' Installer details are filled into a structure, copied into an unmanaged buffer for the call,
' then destroyed and freed before the raw result is shown.
Imports System.Runtime
Imports System.Runtime.InteropServices

Module Module1

    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Auto)>
    Public Structure INSTALLERINFO
        Public pApplicationId As String
        Public pDisplayName As String
        Public pProductName As String
        Public pMfgName As String
    End Structure

    Declare Auto Function DriverPackageInstall Lib "DIFxAPI.dll" (<MarshalAs(UnmanagedType.VBByRefStr)> ByRef DriverPackageInfPath As String, ByVal Flags As Integer, ByVal pInstallerInfo As IntPtr, ByRef pNeedReboot As Boolean) As Integer

    Public Sub Install_32bitDriver(ByVal infFile As String)

        Dim flags As Integer = 1
        Dim pNeedReboot As Boolean = False
        Dim pInstallerInfo As New INSTALLERINFO
        pInstallerInfo.pApplicationId = "{4d36e972-e325-11ce-bfc1-08002be10319}" ' Network device
        pInstallerInfo.pDisplayName = "My Package"
        pInstallerInfo.pProductName = "My Package"
        pInstallerInfo.pMfgName = "Myself"
        Dim unmanagedBuffer As IntPtr = Marshal.AllocHGlobal(Marshal.SizeOf(pInstallerInfo))
        ' False is correct because the buffer is new and holds no earlier strings to release.
        Marshal.StructureToPtr(pInstallerInfo, unmanagedBuffer, False)
        Dim returnVal As Integer
        Try
            returnVal = DriverPackageInstall(infFile, flags, unmanagedBuffer, pNeedReboot)
        Finally
            ' Free only after the call, because the call reads this buffer; the string copies go with it.
            Marshal.DestroyStructure(unmanagedBuffer, GetType(INSTALLERINFO))
            Marshal.FreeHGlobal(unmanagedBuffer)
        End Try

        ' Shows the raw integer returned by the call, with no mapping to a message.
        MsgBox("result " + returnVal.ToString)
    End Sub


End Module
