' Lists the cameras the Touchless manager finds when the form loads and appends their count to the
' capture button caption. If there is at least one, it makes the first camera current at 1000 by
' 1000 and starts a timer whose ticks copy each frame into the picture box as a live preview.
' Capturing stores the shown frame in AGORAMEMOLocal.Imagem_actual and closes the form. Capturing
' and closing both stop the timer before clearing the current camera.
Imports Lanrobex
Imports System.Windows.Forms

Public Class F_Camera

    'VARIÁVEL PARA GUARDAR A IMAGEM DA CAPTUTA
    Dim Imagem_Regulada As Bitmap = New Bitmap(100, 100)

    'VARIÁVEL PARA GUARDAR A CAMERA
    Dim farenc As TouchlessLib.TouchlessMgr = New TouchlessLib.TouchlessMgr()

    'VARIÁVEL PARA GUARDAR A DESCRIÇÃO DA CAMERA
    Dim Camera As TouchlessLib.Camera

    Dim Imagem_Bitmap As Bitmap = New Bitmap(200, 200)

    Private Sub VERIFICAR_CAMERA()
        'VERIFICAR SE EXISTE ALGUMA CAMERA
        If farenc.Cameras.Count > 0 Then
            'SE EXISTIR, COLOCAR OS RECURSOS ADEQUADOS USANDO A PRIMEIRA CÂMERA ENCONTRADA

            botaoCapturaFoto.Text = botaoCapturaFoto.Text & "(" & farenc.Cameras.Count & ")"
            botaoCapturaFoto.Enabled = True
            ' Only the first camera found is ever used, even when several exist.
            Camera = farenc.Cameras.ElementAt(0)
            CARREGAR_CAMERA()
        Else
            'ELSE, SE NÃO EXISTIR...

            botaoCapturaFoto.Text = botaoCapturaFoto.Text & "(" & farenc.Cameras.Count & ")"
            botaoCapturaFoto.Enabled = False

        End If
    End Sub

    Private Sub F_Camera_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        VERIFICAR_CAMERA()

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick


        ' This reads CurrentCamera on each tick, so the timer must be off whenever CurrentCamera
        ' is Nothing.
        QuadroFotoCamera.Image = farenc.CurrentCamera.GetCurrentImage
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        QuadroFotoCamera.Image = farenc.CurrentCamera.GetCurrentImage
        Timer1.Enabled = False
        farenc.CurrentCamera = Nothing
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Timer1.Enabled = True
        farenc.CurrentCamera = Camera
        farenc.CurrentCamera.CaptureHeight = 1000
        farenc.CurrentCamera.CaptureWidth = 1000
    End Sub

    Private Sub CARREGAR_CAMERA()
        QuadroFotoCamera.Visible = True
        botaoCapturaFoto.Visible = True

        Timer1.Enabled = True
        farenc.CurrentCamera = Camera
        farenc.CurrentCamera.CaptureHeight = 1000
        farenc.CurrentCamera.CaptureWidth = 1000
    End Sub

    Private Sub botaoCapturaFoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoCapturaFoto.Click
        ' The stored image is the last frame a tick put in the box, not a new capture.
        AGORAMEMOLocal.Imagem_actual = QuadroFotoCamera.Image

        ' The timer stops before the camera is cleared, so no tick can call GetCurrentImage on
        ' Nothing.
        Timer1.Enabled = False
        farenc.CurrentCamera = Nothing

        QuadroFotoCamera.Visible = False
        botaoCapturaFoto.Visible = False
        Me.Close()
    End Sub

    Private Sub F_Camera_FormClosed(ByVal sender As System.Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        Timer1.Enabled = False
        farenc.CurrentCamera = Nothing
    End Sub
End Class
