''' <summary>
''' Settings dialog for the picture overlay on the video mixer. It keeps a single OSD item id for
''' its picture and reuses it across shows.
''' </summary>
Public Class FrmOSD

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    'Private of the class
    Private m_colorKey As Color
    Private m_colorRect As Color
    Private m_colorText As Color
    Private m_logfontText As AudioDjStudio.ADJ_LOGFONT = New AudioDjStudio.ADJ_LOGFONT()
    Private m_fontText As Font
    Private m_strFacename As String
    Private m_nTextAlignment As AudioDjStudio.enumTextAlignment

    Private m_BitmapUniqueId As Integer
    Private m_TextUniqueId As Integer
    Private m_RectUniqueId As Integer

    ''' <summary>
    ''' -1 means no alignment has been stored yet. Both load routines reapply the alignment to a
    ''' newly added item only when this is not -1.
    ''' </summary>
    Private m_nPictureAlignment As AudioDjStudio.enumRectAlignment = CType(-1, AudioDjStudio.enumRectAlignment) 'Use to synchronize the PictureBox and AudioDjStudio.VideoMixer
    ''' <summary>
    ''' Records which kind of source the current OSD item was created from. The load routines use it
    ''' to decide whether the item must be removed before a different kind is added.
    ''' </summary>
    Private m_bPictureFromFile As Boolean = False
    Private m_hBitmapPicture As IntPtr = IntPtr.Zero

    Private m_nBitmapWidth As Integer
    Private m_nBitmapHeight As Integer
    Private m_nResourceId As Integer = 0

    ''' <summary>
    ''' Sequential layout with a 32-character face name, matching the Win32 LOGFONT layout so it can
    ''' be marshalled to native code.
    ''' </summary>
    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, CharSet:=System.Runtime.InteropServices.CharSet.Auto)> _
    Public Class LOGFONT
        ' Methods
        Public Sub New()

        End Sub

        ' Fields
        Public lfHeight As Integer
        Public lfWidth As Integer
        Public lfEscapement As Integer
        Public lfOrientation As Integer
        Public lfWeight As Integer
        Public lfItalic As Byte
        Public lfUnderline As Byte
        Public lfStrikeOut As Byte
        Public lfCharSet As Byte
        Public lfOutPrecision As Byte
        Public lfClipPrecision As Byte
        Public lfQuality As Byte
        Public lfPitchAndFamily As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=&H20)> Public lfFaceName As String
    End Class

    ''' <summary>
    ''' Fetches the overlay bitmap at the PictureBox's current size so the preview matches the
    ''' control.
    ''' </summary>
    Private Sub DisplayPicture()
        Dim dwStartPosition As Integer
        Dim nRenderWidth As Integer

        'Size of the bitmap to retrieve from the AudioDjStudio.VideoMixer
        m_nBitmapWidth = PictureBox1.Width
        m_nBitmapHeight = PictureBox1.Height

        dwStartPosition = 0
        nRenderWidth = 0

        'Retrieve the bitmap of the OSD picture
        'call OSDItemBitmapGet API
        frmMain.DJStudio.DisplayVideoMixer.OSDItemBitmapGet(frmMain.m_VideoMixerUniqueID, Me.m_BitmapUniqueId, Me.m_hBitmapPicture, dwStartPosition, nRenderWidth, Me.m_nBitmapWidth, Me.m_nBitmapHeight)

        'Refresh the picture if a bitmap has been retrieved
        If (Me.m_hBitmapPicture <> IntPtr.Zero) Then
            Me.PictureBox1.Refresh()
        End If
    End Sub

    'Load a resource file
    Private Sub LoadPictureFromResurces()
        Dim i As Integer
        Dim rgResource As Byte()
        Dim conv As System.Drawing.ImageConverter

        'Erase the picture loaded from a file first
        If (Me.m_bPictureFromFile = True) Then
            ' Switching from a file picture to a resource picture removes the old item and resets
            ' the id to 0. The next step then adds a new memory item rather than calling a Change
            ' method on an item of the other kind.
            If (Me.m_BitmapUniqueId <> 0) Then
                frmMain.DJStudio.DisplayVideoMixer.OSDItemRemove(frmMain.m_VideoMixerUniqueID, Me.m_BitmapUniqueId)
                Me.m_BitmapUniqueId = 0
            End If
        End If

        'Load the resource to the picture 
        'Extract the resource
        conv = New System.Drawing.ImageConverter()
        ' Only ids 0, 1 and 2 select a built-in picture.
        i = Me.m_nResourceId
        Select Case i
            Case 0
                rgResource = CType(conv.ConvertTo(My.Resources.airplay, GetType(Byte())), Byte())
            Case 1
                rgResource = CType(conv.ConvertTo(My.Resources.automix_shuffle, GetType(Byte())), Byte())
            Case 2
                rgResource = CType(conv.ConvertTo(My.Resources.crossfade_left, GetType(Byte())), Byte())
        End Select

        'Add the picture to the AudioDjStudio.VideoMixer, or change the existing one
        If (Me.m_BitmapUniqueId = 0) Then
            Me.m_BitmapUniqueId = frmMain.DJStudio.DisplayVideoMixer.OSDItemPictureMemoryAdd(frmMain.m_VideoMixerUniqueID, rgResource, Fix(rgResource.Length), 25, 35, 0, 10, True)
        Else
            frmMain.DJStudio.DisplayVideoMixer.OSDItemPictureMemoryChange(frmMain.m_VideoMixerUniqueID, Me.m_BitmapUniqueId, rgResource, Fix(rgResource.Length))
        End If

        Me.m_bPictureFromFile = False

        If (Me.m_nPictureAlignment <> -1) Then
            frmMain.DJStudio.DisplayVideoMixer.OSDItemChangeAlignment(frmMain.m_VideoMixerUniqueID, Me.m_BitmapUniqueId, Me.m_nPictureAlignment)
        End If

        Me.DisplayPicture()
    End Sub

    'Load an image file
    Private Sub LoadPictureFromFile(ByVal strPathname As String)

        'Erase the picture loaded from the resources first
        If (Me.m_bPictureFromFile = False) Then
            ' Same rule as the resource loader: a memory item is removed before a file item
            ' replaces it.
            If (0 <> Me.m_BitmapUniqueId) Then
                frmMain.DJStudio.DisplayVideoMixer.OSDItemRemove(frmMain.m_VideoMixerUniqueID, Me.m_BitmapUniqueId)
                Me.m_BitmapUniqueId = 0
            End If
        End If

        'Add the picture to the AudioDjStudio.VideoMixer, or change the existing one
        If (Me.m_BitmapUniqueId = 0) Then
            Me.m_BitmapUniqueId = frmMain.DJStudio.DisplayVideoMixer.OSDItemPictureFileAdd(frmMain.m_VideoMixerUniqueID, strPathname, 25, 35, 0, 10, True)
        Else
            frmMain.DJStudio.DisplayVideoMixer.OSDItemPictureFileChange(frmMain.m_VideoMixerUniqueID, Me.m_BitmapUniqueId, strPathname)
        End If

        Me.m_bPictureFromFile = True

        If (Me.m_nPictureAlignment <> -1) Then
            frmMain.DJStudio.DisplayVideoMixer.OSDItemChangeAlignment(frmMain.m_VideoMixerUniqueID, Me.m_BitmapUniqueId, Me.m_nPictureAlignment)
        End If

        Me.DisplayPicture()

    End Sub

    Private Sub FrmOSD_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Transparency
        '0 means 100% transparent (invisible), 100 means 0% transparent. 
        Label_Transparency.Text = My.Resources.GlobalString.FrmOSD_FrmOSD_Load_Transparency & ": " & (CShort(Fix(-(TrackBar_BitmapTransparency.Value + (-100))))).ToString()

        'Enable the OSD picture/text based upon the value check/unchecked of Enable checkbox
        If CheckBox_Enable.Checked = True Then
            ' CheckedChanged does not run for the designer's initial state, so the group box is
            ' synchronised with the checkbox here.
            GroupBox_Picture.Enabled = True
        Else
            GroupBox_Picture.Enabled = False
        End If

        ' The picture must be loaded first so m_BitmapUniqueId is non-zero before the default
        ' alignment below is applied to it.
        Me.LoadPictureFromResurces()

        ' Passing Button_RightBottom as the sender both highlights that button and sets the
        ' initial bottom-right position.
        Me.Button_Alignment_Click(Me.Button_RightBottom, Nothing)

        'Set the colour Key for the OSD picture and text
        Me.m_colorKey = frmMain.DJStudio.DisplayVideoMixer.OSDKeyColorGet(frmMain.m_VideoMixerUniqueID)

    End Sub

    Private Sub Button_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Close.Click
        ' Hiding rather than closing keeps the form and its OSD item alive. Load does not run
        ' again on the next show, so the picture is not added twice.
        Me.Hide()
    End Sub

    Private Sub TrackBar_BitmapTransparency_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar_BitmapTransparency.Scroll

        ' The raw slider value (0 to 100) is sent as the alpha, while the label shows its inverse.
        frmMain.DJStudio.DisplayVideoMixer.OSDItemAlphaSet(frmMain.m_VideoMixerUniqueID, Me.m_BitmapUniqueId, CShort(Fix(Me.TrackBar_BitmapTransparency.Value)))

        Label_Transparency.Text = My.Resources.GlobalString.FrmOSD_FrmOSD_Load_Transparency & ": " & (CShort(Fix(-(Me.TrackBar_BitmapTransparency.Value + (-100))))).ToString() & " %"

    End Sub

    'Set the OSD Picture to a specific alignment with respect to the button selected.
    Private Sub Button_Alignment_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_LeftTop.Click, Button_Top.Click, Button_RightTop.Click, Button_LeftCenter.Click, Button_Center.Click, Button_RightCenter.Click, Button_LeftBottom.Click, Button_Bottom.Click, Button_RightBottom.Click

        'Reset all the alignment buttons to black
        Button_LeftTop.BackColor = Color.Black
        Button_Top.BackColor = Color.Black
        Button_RightTop.BackColor = Color.Black
        Button_LeftCenter.BackColor = Color.Black
        Button_Center.BackColor = Color.Black
        Button_RightCenter.BackColor = Color.Black
        Button_LeftBottom.BackColor = Color.Black
        Button_Bottom.BackColor = Color.Black
        Button_RightBottom.BackColor = Color.Black

        'Set the Color to OrangeRed of the button selected 
        sender.BackColor = Color.OrangeRed

        'Set the AudioDjStudio.VideoMixer alignment based upon the button selected
        Select Case sender.Name
            Case "Button_LeftTop"
                frmMain.DJStudio.DisplayVideoMixer.OSDItemChangeAlignment(frmMain.m_VideoMixerUniqueID, Me.m_BitmapUniqueId, AudioDjStudio.enumRectAlignment.RECT_GCS_LEFT_TOP)
            Case My.Resources.GlobalString.FrmOSD_Button_Top_Click
                frmMain.DJStudio.DisplayVideoMixer.OSDItemChangeAlignment(frmMain.m_VideoMixerUniqueID, Me.m_BitmapUniqueId, AudioDjStudio.enumRectAlignment.RECT_GCS_CENTER_TOP)
            Case "Button_RightTop"
                frmMain.DJStudio.DisplayVideoMixer.OSDItemChangeAlignment(frmMain.m_VideoMixerUniqueID, Me.m_BitmapUniqueId, AudioDjStudio.enumRectAlignment.RECT_GCS_RIGHT_TOP)
            Case My.Resources.GlobalString.FrmOSD_Button_LeftCenter_Click
                frmMain.DJStudio.DisplayVideoMixer.OSDItemChangeAlignment(frmMain.m_VideoMixerUniqueID, Me.m_BitmapUniqueId, AudioDjStudio.enumRectAlignment.RECT_GCS_LEFT_CENTER)
            Case My.Resources.GlobalString.FrmOSD_Button_Center_Click
                frmMain.DJStudio.DisplayVideoMixer.OSDItemChangeAlignment(frmMain.m_VideoMixerUniqueID, Me.m_BitmapUniqueId, AudioDjStudio.enumRectAlignment.RECT_GCS_CENTER_CENTER)
            Case "Button_RightCenter"
                frmMain.DJStudio.DisplayVideoMixer.OSDItemChangeAlignment(frmMain.m_VideoMixerUniqueID, Me.m_BitmapUniqueId, AudioDjStudio.enumRectAlignment.RECT_GCS_RIGHT_CENTER)
            Case My.Resources.GlobalString.FrmOSD_Button_LeftBottom_Click
                frmMain.DJStudio.DisplayVideoMixer.OSDItemChangeAlignment(frmMain.m_VideoMixerUniqueID, Me.m_BitmapUniqueId, AudioDjStudio.enumRectAlignment.RECT_GCS_LEFT_BOTTOM)
            Case "Button_Bottom"
                frmMain.DJStudio.DisplayVideoMixer.OSDItemChangeAlignment(frmMain.m_VideoMixerUniqueID, Me.m_BitmapUniqueId, AudioDjStudio.enumRectAlignment.RECT_GCS_CENTER_BOTTOM)
            Case My.Resources.GlobalString.FrmOSD_Button_RightBottom_Click
                frmMain.DJStudio.DisplayVideoMixer.OSDItemChangeAlignment(frmMain.m_VideoMixerUniqueID, Me.m_BitmapUniqueId, AudioDjStudio.enumRectAlignment.RECT_GCS_RIGHT_BOTTOM)
        End Select

    End Sub

    'Enable or Disable the Picture or the Text
    Private Sub CheckBox_Enable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Enable.CheckedChanged

        ' While unchecked, the group box is disabled so the slider and alignment buttons cannot
        ' change an overlay that is switched off.
        If CheckBox_Enable.Checked = True Then
            'Enable the Text and Picture based upon the check box
            frmMain.DJStudio.DisplayVideoMixer.OSDEnable(frmMain.m_VideoMixerUniqueID, True, False)

            'Enable the Picture based upon the value checked of the check box
            GroupBox_Picture.Enabled = True
            Return
        End If
        'Disable the Picture and Text based upon the check box
        frmMain.DJStudio.DisplayVideoMixer.OSDEnable(frmMain.m_VideoMixerUniqueID, False, False)

        'Disable the Picture based upon the value check/unchecked of Enable checkbox
        GroupBox_Picture.Enabled = False

    End Sub

End Class
