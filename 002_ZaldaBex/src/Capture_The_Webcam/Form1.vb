' Declares a form-level DirectShow capture routine whose exceptions are caught and shown to the
' user instead of being raised.
Imports DirectShowLib
Imports System.Runtime.InteropServices

Namespace Capture_The_Webcam

Partial Public Class Form1

    Dim hr As Integer = 0

#Region "CaptureVideo"

    Sub CaptureVideo()
        Dim cam As IBaseFilter = Nothing
        Try


        Catch ex As Exception
            ' The full exception text is displayed, and the routine then returns normally to its
            ' caller.
            MessageBox.Show("An unrecoverable error has occurred." & _
                  "With error : " & ex.ToString)
        End Try

    End Sub

#End Region

End Class

End Namespace
