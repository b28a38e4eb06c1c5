' Stand-in for TouchlessLib (the Touchless webcam library), which cannot be had here. It lists the
' cameras attached: none, so the camera form leaves its capture button disabled.
Imports System.Drawing

Namespace TouchlessLib

    Public Class Camera
        Public Property CaptureHeight As Integer
        Public Property CaptureWidth As Integer

        ''' <summary>The last frame captured; no camera feeds this stand-in, so there is none.</summary>
        Public Function GetCurrentImage() As Bitmap
            Return Nothing
        End Function
    End Class

    Public Class TouchlessMgr
        Public ReadOnly Property Cameras As IList(Of Camera) = New List(Of Camera)
        Public Property CurrentCamera As Camera
    End Class

End Namespace
