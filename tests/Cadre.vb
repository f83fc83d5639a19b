Imports System.IO
Imports System.Runtime.InteropServices
Imports Xunit.Abstractions
Imports Xunit.Sdk

<Assembly: Xunit.TestFramework("WebzDitor.Tests.Cadre", "WebzDitor.Tests")>

''' <summary>
''' The test run as the programs are started: WebzDitor and Help find their run-time files (config\,
''' language\, syntaxes\, help\, temp\) through Application.StartupPath, which Mono takes from the
''' process's first argument, the test host. Before any test, the run gets a fresh copy of the program
''' folder and that first argument points into it; the copy is deleted at the end.
''' </summary>
Public Class Cadre
    Inherits XunitTestFramework

    <DllImport("__Internal")>
    Private Shared Function mono_runtime_set_main_args(ByVal argc As Integer, ByVal argv As String()) As Integer
    End Function

    ''' <summary>The program folder of this run.</summary>
    Public Shared ReadOnly Dossier_Programme As String = Path.Combine(Path.GetTempPath(), "webzditor_" & Guid.NewGuid().ToString("N"))

    Public Sub New(ByVal Messages As IMessageSink)
        MyBase.New(Messages)
        Dim Origine As String = AppDomain.CurrentDomain.BaseDirectory
        For Each Sous_Dossier In {"config", "language", "syntaxes", "help"}
            For Each Fichier In Directory.GetFiles(Path.Combine(Origine, Sous_Dossier), "*", SearchOption.AllDirectories)
                Dim Copie As String = Path.Combine(Dossier_Programme, Fichier.Substring(Origine.Length).TrimStart("/"c, "\"c))
                Directory.CreateDirectory(Path.GetDirectoryName(Copie))
                File.Copy(Fichier, Copie)
            Next
        Next
        mono_runtime_set_main_args(1, {Path.Combine(Dossier_Programme, "WebzDitor.exe")})
        AddHandler AppDomain.CurrentDomain.DomainUnload, AddressOf Effacer
    End Sub

    Private Shared Sub Effacer(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Directory.Delete(Dossier_Programme, True)
        Catch
        End Try
    End Sub
End Class
