' Defines the tag editor window: it declares its controls and holds per-form state for editing an
' audio file's metadata. That state includes the current file index and name, flags for each tag
' type, picture and comment positions and counts, a bitmap handle with its size, and
' change-tracking flags. The constructor builds the controls first, and Dispose releases the
' component container before the base form.
Imports System.Runtime.InteropServices
Imports AudioSoundEditor
Imports System.IO

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmTag
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the component container throws.
        Try
            If disposing Then
                ' The container can be Nothing, so it is checked before Dispose is called on it.
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Button_Save As System.Windows.Forms.Button
    Friend WithEvents FlowLayoutPanel_Tag As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents ComboBox_Genre As System.Windows.Forms.ComboBox
    Friend WithEvents Button_RemoveTag As System.Windows.Forms.Button
    Friend WithEvents TextBox_CommentDescription As System.Windows.Forms.TextBox
    Friend WithEvents Button_Previous_File As System.Windows.Forms.Button
    Friend WithEvents Button_Next_File As System.Windows.Forms.Button
    Friend WithEvents Label_Wait As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label_AvailableTags As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel


    Private FormLoaded As Boolean
    ''' <summary>
    ''' -1 marks that no file position is set yet, since valid list positions start at 0.
    ''' </summary>
    Private FileIndex As Integer = -1
    Public m_FileName As String

    Private FormIsChanged As Boolean = False
    ''' <summary>
    ''' Embedded DLL (managed code) that edits audio file's metadata
    ''' </summary>
    ''' <remarks></remarks>
    Private AudioSoundEditor1 As New AudioSoundEditor.AudioSoundEditor

    Private m_nFileType As enumFileTypes
    ''' <summary>
    ''' Each tag-type flag starts False, so no tag format counts as present until it is set.
    ''' </summary>
    Private m_bId3v2TagAvailable As Boolean = False
    Private m_bId3v1TagAvailable As Boolean = False
    Private m_bMp4TagAvailable As Boolean = False
    Private m_bFlacTagAvailable As Boolean = False
    Private m_bOggTagAvailable As Boolean = False
    Private m_bWmaTagAvailable As Boolean = False

    ''' <summary>
    ''' Positions and totals all start at 0, so with nothing loaded the current index equals the
    ''' count.
    ''' </summary>
    Private m_nPictureIndex As Integer = 0
    Private m_nAvailablePictures As Integer = 0
    Private m_nCommentIndex As Integer = 0
    Private m_nAvailableComments As Integer = 0

    ''' <summary>
    ''' IntPtr.Zero marks that no bitmap handle is held, and width and height stay 0 until one is.
    ''' </summary>
    Private m_hBitmapPicture As IntPtr = IntPtr.Zero
    Private m_nBitmapWidth As Integer = 0
    Private m_nBitmapHeight As Integer = 0
    Private m_nTagFormat As enumTagAvailable

    Private m_bModificationSavePrompt As Boolean = False


    ''' <summary>
    ''' InitializeComponent must run first so the WithEvents control fields exist before anything
    ''' uses them.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
End Class
