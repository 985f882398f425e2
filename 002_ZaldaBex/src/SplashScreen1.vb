Imports System.Diagnostics
Imports System.Reflection

Public NotInheritable Partial Class SplashScreen1

    ''' <summary>
    ''' Nothing until Load runs; the file-version properties pass it to GetVersionInfo, which throws
    ''' on a null path.
    ''' </summary>
    Dim mlocation As String

    Private Sub SplashScreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'Set up the dialog text at runtime according to the application's assembly information.  
        mlocation = Assembly.GetExecutingAssembly.Location
        Version.Text = "" & My.Application.Info.Version.Major.ToString & "." & My.Application.Info.Version.Minor.ToString & "." & My.Application.Info.Version.Build.ToString & "." & My.Application.Info.Version.Revision.ToString
        Copyright.Text = "Contoso Soluciones Copyright (c)"
    End Sub

    Private Sub MainLayoutPanel_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MainLayoutPanel.Paint

    End Sub


    ' These methods can be used to get the Major, Minor, Build, Revision
    ' and Fileversion using the FileVersionInfo payload
    Private ReadOnly Property FileMajorPart() As Integer
        Get
            Dim version As System.Diagnostics.FileVersionInfo
            ' The file is read again on every property access; none of these properties caches the
            ' result.
            version = System.Diagnostics.FileVersionInfo.GetVersionInfo(mlocation)
            Return version.FileMajorPart
        End Get
    End Property

    Private ReadOnly Property FileMinorPart() As Integer
        Get
            Dim version As System.Diagnostics.FileVersionInfo
            version = System.Diagnostics.FileVersionInfo.GetVersionInfo(mlocation)
            Return version.FileMinorPart
        End Get
    End Property

    Private ReadOnly Property FileBuildPart() As Integer
        Get
            Dim version As System.Diagnostics.FileVersionInfo
            version = System.Diagnostics.FileVersionInfo.GetVersionInfo(mlocation)
            Return version.FileBuildPart
        End Get
    End Property

    Private ReadOnly Property FilePrivatePart() As Integer
        Get
            Dim version As System.Diagnostics.FileVersionInfo
            version = System.Diagnostics.FileVersionInfo.GetVersionInfo(mlocation)
            Return version.FilePrivatePart
        End Get
    End Property

    Private ReadOnly Property FileVersion() As String
        Get
            Dim version As System.Diagnostics.FileVersionInfo
            version = System.Diagnostics.FileVersionInfo.GetVersionInfo(mlocation)
            ' The version string as stored in the file's resource, which is not assembled from the
            ' four numeric parts above and may differ from them.
            Return version.FileVersion
        End Get
    End Property

End Class
