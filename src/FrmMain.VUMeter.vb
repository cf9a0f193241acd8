' Pushes the audio engine's left and right peak levels into per-player VU meter bars, only for the
' two decks and two sampler decks.
Imports Microsoft.VisualBasic.CompilerServices
Imports System.Net.Sockets
Imports System.Data.SqlClient
Imports AudioDjStudio
Imports System.Management

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form


     
    Private Sub DJStudio_VUMeterValueChange(ByVal sender As Object, ByVal e As AudioDjStudio.VUMeterValueChangeEventArgs)
        Try
            ' Events from any other player index are ignored.
            If e.nPlayerIndex = E_Player_Index.DECK_A Or e.nPlayerIndex = E_Player_Index.DECK_B Or e.nPlayerIndex = E_Player_Index.SAMPLER_DECK_A Or e.nPlayerIndex = E_Player_Index.SAMPLER_DECK_B Then

                ' The player index selects each channel's bar handle.
                SetGraphicBarValue(DJStudio.GraphicBarsManager, m_hWndVuMeterLeft(e.nPlayerIndex), e.nPeakLeft) 
                SetGraphicBarValue(DJStudio.GraphicBarsManager, m_hWndVuMeterRight(e.nPlayerIndex), e.nPeakRight)
            End If
        Catch ex As Exception
            ' Errors are logged, not rethrown.
            LogsForm_Add("DJStudio_VUMeterValueChange : " & ex.ToString)
        End Try
    End Sub

     
End Class
