Imports System.Runtime.InteropServices

''' <summary>
''' The program's wrapper of an algorithm library, a native library with four exports. Arrays are
''' passed by their first element, so the library reads and fills the whole array.
''' </summary>
Public Class alg
    <UnmanagedFunctionPointer(CallingConvention.Cdecl)> _
    Private Delegate Function ExpiryExport() As Integer
    <UnmanagedFunctionPointer(CallingConvention.Cdecl)> _
    Private Delegate Sub InfoExport()
    <UnmanagedFunctionPointer(CallingConvention.Cdecl)> _
    Private Delegate Sub AlgorithmExport(ByRef elements As Double, ByRef variables As alg_variable, ByRef i_options As Integer, ByVal d_option As Double, ByVal u As SByte)
    <UnmanagedFunctionPointer(CallingConvention.Cdecl)> _
    Private Delegate Sub LinearAlgorithmExport(ByRef elements As Double, ByRef results As Double, ByRef i_options As Integer, ByVal d_option As Double, ByVal u As SByte)

    <DllImport("libdl.so.2")> _
    Private Shared Function dlopen(ByVal fileName As String, ByVal flags As Integer) As IntPtr
    End Function
    <DllImport("libdl.so.2")> _
    Private Shared Function dlsym(ByVal handle As IntPtr, ByVal name As String) As IntPtr
    End Function
    <DllImport("kernel32")> _
    Private Shared Function LoadLibrary(ByVal fileName As String) As IntPtr
    End Function
    <DllImport("kernel32")> _
    Private Shared Function GetProcAddress(ByVal handle As IntPtr, ByVal name As String) As IntPtr
    End Function

    Private expiry As ExpiryExport
    Private info As InfoExport
    Private algorithm As AlgorithmExport
    Private linearAlgorithm As LinearAlgorithmExport

    ''' <summary>
    ''' Returns 0 when the library and its exports are found, -1 when the file does not load as a
    ''' library and -2 when an export is missing.
    ''' </summary>
    Public Function LoadDll(ByVal fileName As String) As Integer
        Const RTLD_NOW As Integer = 2
        Dim onUnix As Boolean = Environment.OSVersion.Platform = PlatformID.Unix
        Dim handle As IntPtr
        If onUnix Then
            handle = dlopen(fileName.Replace("\", IO.Path.DirectorySeparatorChar), RTLD_NOW)
        Else
            handle = LoadLibrary(fileName)
        End If
        If handle = IntPtr.Zero Then Return -1

        Dim names() As String = {"SDExpiry", "SDAlgInfo", "SDAlgorithm", "SDLinearAlgorithm"}
        Dim exports(3) As IntPtr
        For i = 0 To 3
            exports(i) = If(onUnix, dlsym(handle, names(i)), GetProcAddress(handle, names(i)))
            If exports(i) = IntPtr.Zero Then Return -2
        Next
        expiry = Marshal.GetDelegateForFunctionPointer(exports(0), GetType(ExpiryExport))
        info = Marshal.GetDelegateForFunctionPointer(exports(1), GetType(InfoExport))
        algorithm = Marshal.GetDelegateForFunctionPointer(exports(2), GetType(AlgorithmExport))
        linearAlgorithm = Marshal.GetDelegateForFunctionPointer(exports(3), GetType(LinearAlgorithmExport))
        Return 0
    End Function

    ''' <summary>
    ''' Months after 1 Jan 2000 when the algorithm expires.
    ''' </summary>
    Public Function SDExpiry() As Integer
        Return expiry()
    End Function

    ''' <summary>
    ''' Writes "alg info.aux" into the working directory.
    ''' </summary>
    Public Sub SDAlgInfo()
        info()
    End Sub

    ''' <summary>
    ''' Reads elements(1 To num_elems) and i_options(0 To 1); fills variables(0 To num_vars - 1).
    ''' </summary>
    Public Sub SDAlgorithm(ByRef elements As Double, ByRef variables As alg_variable, ByRef i_options As Integer, ByVal d_option As Double, ByVal u As SByte)
        algorithm(elements, variables, i_options, d_option, u)
    End Sub

    ''' <summary>
    ''' Fills results(1 To 5), the linear SDE, LDE, DDE, beta and neut, in the unit u.
    ''' </summary>
    Public Sub SDLinearAlgorithm(ByRef elements As Double, ByRef results As Double, ByRef i_options As Integer, ByVal d_option As Double, ByVal u As SByte)
        linearAlgorithm(elements, results, i_options, d_option, u)
    End Sub
End Class

''' <summary>
''' One variable as the library fills it: a pointer to its name and its value in mrem.
''' </summary>
Public Structure alg_variable
    Private namePointer As IntPtr
    Private mremValue As Double

    Public Function name() As String
        Return Marshal.PtrToStringAnsi(namePointer)
    End Function

    ''' <summary>
    ''' The value in the unit whose power-of-ten exponent is u: value * 10 ^ u.
    ''' </summary>
    Public Function value(ByVal u As SByte) As Double
        Return mremValue * 10 ^ u
    End Function
End Structure
