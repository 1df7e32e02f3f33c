Imports System
Imports System.ComponentModel
Imports System.Configuration.Install
Imports System.Windows.Forms
Imports System.Threading
Imports System.Reflection
Imports System.IO
Imports TelleVex

<RunInstaller(True)> _
Public Class Instalador
    Inherits Installer

    Private components As IContainer
    Private mErroRegistro As Exception

    Public Sub New()
        MyBase.New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ' Installer overrides Dispose to dispose the component container.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso Not (components Is Nothing) Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        '
        'Instalador
        '
    End Sub
    Public Overrides Sub Install(ByVal stateSaver As System.Collections.IDictionary)
        MyBase.Install(stateSaver)
        ' Join blocks Install until registration finishes, so the installer never completes ahead
        ' of regasm; a regasm that could not be started then fails the install.
        Dim myThread As New Thread(AddressOf Me.Registra)
        ' Must set the apartment state before the thread has been started  
        myThread.SetApartmentState(ApartmentState.STA)
        myThread.Start()
        myThread.Join()
        If mErroRegistro IsNot Nothing Then Throw New InstallException(mErroRegistro.Message, mErroRegistro)
    End Sub
    Private Sub Registra()
        ' The control library registers before the add-in.
        RegAsm(GetType(TelleVex.TelleVex).Assembly, "/codebase")

        RegAsm(Me.GetType.Assembly, "/codebase")
    End Sub

    Private Sub desRegistra()
        ' Unregisters in reverse order, add-in first; /s suppresses regasm's success output.
        RegAsm(Me.GetType.Assembly, "/u/s")
        RegAsm(GetType(TelleVex.TelleVex).Assembly, "/u/s")
    End Sub
    Public Overrides Sub Uninstall(ByVal savedState As System.Collections.IDictionary)
        MyBase.Uninstall(savedState)
        Dim myThread As New Thread(AddressOf Me.desRegistra)
        ' Must set the apartment state before the thread has been started  
        myThread.SetApartmentState(ApartmentState.STA)
        myThread.Start()
        myThread.Join()
    End Sub
    Private Sub RegAsm(ByVal pAssy As System.Reflection.Assembly, ByVal parameters As String)
        ' Two levels up from the runtime folder is the common parent of Framework and Framework64,
        ' for example C:\Windows\Microsoft.NET.
        Dim runtimeDirectory As String = Path.GetFullPath(Path.Combine( _
            System.Runtime.InteropServices.RuntimeEnvironment.GetRuntimeDirectory(), "..\.."))

        Dim possibleRegasmLocations As New List(Of String)

        possibleRegasmLocations.Add(runtimeDirectory & "\Framework\" & _
            System.Runtime.InteropServices.RuntimeEnvironment.GetSystemVersion() & "\regasm.exe")
        possibleRegasmLocations.Add(runtimeDirectory & "\Framework64\" & _
            System.Runtime.InteropServices.RuntimeEnvironment.GetSystemVersion() & "\regasm.exe")

        Dim assemblyLocation As String = pAssy.Location
        Try
            For Each regasmLocation As String In possibleRegasmLocations
                ' Registers once per bitness; a missing folder, as Framework64 on 32-bit Windows,
                ' is skipped.
                If Not File.Exists(regasmLocation) Then Continue For

                Using registerProcess As New Process

                    Dim regasmStartInfo As ProcessStartInfo = registerProcess.StartInfo
                    regasmStartInfo.CreateNoWindow = True
                    regasmStartInfo.ErrorDialog = False
                    regasmStartInfo.UseShellExecute = False
                    regasmStartInfo.FileName = regasmLocation
                    ' Quoted so an assembly path with spaces stays one argument.
                    regasmStartInfo.Arguments = _
                        String.Format("""{0}"" {1}", assemblyLocation, parameters)


                    registerProcess.Start()
                    registerProcess.WaitForExit()
                End Using
            Next
        Catch ex As Exception
            ' Any exception ends the loop, so later regasm runs are skipped; the message is shown
            ' and is kept for Install to fail on.
            MsgBox(ex.Message)
            mErroRegistro = ex
        End Try
    End Sub
End Class
