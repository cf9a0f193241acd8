Imports AudioDjStudio

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmEdit_Sampler
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents FlowLayoutPanel_2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel_3 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel_4 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button_Play As Button
    Friend WithEvents Button_Remove As Button

#Region "Declarations"
    ''' <summary>
    ''' This is a public field that stays Nothing until the caller assigns the shared mixer engine,
    ''' so it must be set before anything here uses it.
    ''' </summary>
    Public m_DJStudio As AudioDjStudio.AudioDjStudio

    ''' <summary>
    ''' This starts False on every new instance and changes only when the form itself sets it.
    ''' </summary>
    Dim FormLoaded As Boolean = False
    ''' <summary>
    ''' An empty string means no pad is selected, which is the state the form opens in.
    ''' </summary>
    Dim SelectedButton As String = ""
    ''' <summary>
    ''' The form opens with colour 2 as the chosen colour until the user picks another.
    ''' </summary>
    Dim SelectedColor As Integer = 2 'Default

    Dim dragcursor As System.Windows.Forms.Cursor

    Private dragtype As Type
#End Region

#Region "Initialize and Terminate"
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form is still disposed even if disposing the component
        ' list throws.
        Try
            ' When disposing is False the call comes from the finalizer, so the managed component
            ' list is left alone and only the base class cleans up.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
#End Region

End Class
