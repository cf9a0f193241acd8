' Gives FrmMain shared one-line helpers that pass calls through to the audio library's player,
' waveform, video, mixer, effects, tag and graphic-bar objects, to WinForms controls, dialogs and
' list views, to System.IO path and file members, and to Visual Basic runtime conversions. None of
' them keeps state. Each takes the object it acts on as its first argument and returns what the
' forwarded member returns, so error codes, exceptions and ByRef outputs reach the caller
' unchanged. Call-order rules come from the forwarded members, such as pairing GetGraphicsHdc with
' ReleaseGraphicsHdc. Option Strict Off lets the Object helpers resolve operators and conversions
' at run time.
Option Strict Off
Option Explicit On

Imports System.IO
Imports AudioDjStudio
Imports System.Data.SqlClient
Imports System.Collections.Generic

Imports System.Collections
Imports System.Timers
Imports Microsoft.VisualBasic

Imports System
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Threading
Imports AudioDjStudio.enumPlayListModes
Imports dHspXERyFnTOBFvGMqlbjksmINfE.HsptJrCXFuwWYUIpkQlfWftFsEAi


Partial Public Class FrmMain
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' The returned appearance is the button's own live object, not a snapshot, so SetBorderSize
	''' and SetBorderColor applied to it change the button directly. Those settings only show when
	''' the button's FlatStyle is Flat.
	''' </summary>
	Friend Shared Function GetFlatAppearance(button As System.Windows.Forms.ButtonBase) As System.Windows.Forms.FlatButtonAppearance
		Return button.FlatAppearance
	End Function

	''' <summary>
	''' The size is in pixels, and 0 hides the flat border entirely. A negative size makes the
	''' WinForms setter throw ArgumentOutOfRangeException.
	''' </summary>
	Friend Shared Sub SetBorderSize(appearance As System.Windows.Forms.FlatButtonAppearance, size As Integer)
		appearance.BorderSize = size
	End Sub

	''' <summary>
	''' This reorders the control within its parent's z-order only. Siblings that overlap it are
	''' drawn on top afterwards, and controls in other containers are unaffected.
	''' </summary>
	Friend Shared Sub SendControlToBack(ctrl As System.Windows.Forms.Control)
		ctrl.SendToBack()
	End Sub

	''' <summary>
	''' This reads the form's own BackColor. If that was never set, it is the inherited or default
	''' system color, and callers can use it to blend other parts in with the form.
	''' </summary>
	Friend Shared Function GetFormBackColor(frm As System.Windows.Forms.Form) As System.Drawing.Color
		Return frm.BackColor
	End Function

	Friend Shared Sub SetBorderColor(appearance As System.Windows.Forms.FlatButtonAppearance, color As System.Drawing.Color)
		appearance.BorderColor = color
	End Sub

	''' <summary>
	''' This is the counterpart of SendControlToBack. It places the control first in its parent's
	''' z-order so that it paints above overlapping siblings.
	''' </summary>
	Friend Shared Sub BringControlToFront(ctrl As System.Windows.Forms.Control)
		ctrl.BringToFront()
	End Sub

	''' <summary>
	''' The index is a Short and is passed straight to the player. Under Option Strict Off, an
	''' Integer argument above 32767 fails with OverflowException before the library is reached.
	''' </summary>
	Friend Shared Function GetLoadedSoundFile(player As AudioDjStudio.AudioDjStudio, index As Short) As String
		Return player.GetLoadedSoundFile(index)
	End Function

	''' <summary>
	''' All the Add...Handler helpers below use AddHandler on the given player instance. Each call
	''' adds one more subscription, so calling the same helper twice with the same delegate makes
	''' that handler run twice for each event.
	''' </summary>
	Friend Shared Sub AddBPMAvailableHandler(player As AudioDjStudio.AudioDjStudio, handler As AudioDjStudio.AudioDjStudio.BPMAvailableEventHandler)
		AddHandler player.BPMAvailable, handler
	End Sub

	''' <summary>
	''' The delegate type must match the library's BeatsAvailableOfflineEventHandler exactly. A
	''' handler written for a different event signature will not convert.
	''' </summary>
	Friend Shared Sub AddBeatsAvailableOfflineHandler(player As AudioDjStudio.AudioDjStudio, handler As AudioDjStudio.AudioDjStudio.BeatsAvailableOfflineEventHandler)
		AddHandler player.BeatsAvailableOffline, handler
	End Sub

	''' <summary>
	''' CdReadTrackStart and CdReadTrackStop share the CdTrackEventHandler delegate type, so one
	''' handler method can be attached to both events here.
	''' </summary>
	Friend Shared Sub AddCdReadTrackStartHandler(player As AudioDjStudio.AudioDjStudio, handler As AudioDjStudio.AudioDjStudio.CdTrackEventHandler)
		AddHandler player.CdReadTrackStart, handler
	End Sub

	''' <summary>
	''' The percentage event has its own CdTrackPercEventHandler signature. It cannot share a
	''' handler with the start and stop events above.
	''' </summary>
	Friend Shared Sub AddCdReadTrackPercentageHandler(player As AudioDjStudio.AudioDjStudio, handler As AudioDjStudio.AudioDjStudio.CdTrackPercEventHandler)
		AddHandler player.CdReadTrackPercentage, handler
	End Sub

	Friend Shared Sub AddCdReadTrackStopHandler(player As AudioDjStudio.AudioDjStudio, handler As AudioDjStudio.AudioDjStudio.CdTrackEventHandler)
		AddHandler player.CdReadTrackStop, handler
	End Sub

	''' <summary>
	''' This only subscribes to the event. It does not start any playlist loading, so it should be
	''' attached before loading begins, or an early completion could fire with nobody listening.
	''' </summary>
	Friend Shared Sub AddPlayListLoadDoneHandler(player As AudioDjStudio.AudioDjStudio, handler As AudioDjStudio.AudioDjStudio.PlayListLoadDoneEventHandler)
		AddHandler player.PlayListLoadDone, handler
	End Sub

	''' <summary>
	''' PlayListSoundLoadFailure uses the same SoundLoadedEventHandler delegate type as SoundLoaded,
	''' so one handler method could serve both events.
	''' </summary>
	Friend Shared Sub AddPlayListSoundLoadFailureHandler(player As AudioDjStudio.AudioDjStudio, handler As AudioDjStudio.AudioDjStudio.SoundLoadedEventHandler)
		AddHandler player.PlayListSoundLoadFailure, handler
	End Sub

	''' <summary>
	''' SoundDone, SoundStopped, SoundClosed, WaveAnalysisStart and AudioExtractFromVideoStart all
	''' use PlayerEventHandler. A handler attached to several of them cannot tell from the delegate
	''' type alone which event fired.
	''' </summary>
	Friend Shared Sub AddSoundDoneHandler(player As AudioDjStudio.AudioDjStudio, handler As AudioDjStudio.AudioDjStudio.PlayerEventHandler)
		AddHandler player.SoundDone, handler
	End Sub

	Friend Shared Sub AddSoundStoppedHandler(player As AudioDjStudio.AudioDjStudio, handler As AudioDjStudio.AudioDjStudio.PlayerEventHandler)
		AddHandler player.SoundStopped, handler
	End Sub

	Friend Shared Sub AddSoundClosedHandler(player As AudioDjStudio.AudioDjStudio, handler As AudioDjStudio.AudioDjStudio.PlayerEventHandler)
		AddHandler player.SoundClosed, handler
	End Sub

	Friend Shared Sub AddSoundLoadedHandler(player As AudioDjStudio.AudioDjStudio, handler As AudioDjStudio.AudioDjStudio.SoundLoadedEventHandler)
		AddHandler player.SoundLoaded, handler
	End Sub

	Friend Shared Sub AddSoundDurationChangedHandler(player As AudioDjStudio.AudioDjStudio, handler As AudioDjStudio.AudioDjStudio.SoundDurationChangedEventHandler)
		AddHandler player.SoundDurationChanged, handler
	End Sub

	''' <summary>
	''' SoundSyncLoaded has its own delegate type, separate from SoundLoaded, so handlers for the
	''' two events are not interchangeable.
	''' </summary>
	Friend Shared Sub AddSoundSyncLoadedHandler(player As AudioDjStudio.AudioDjStudio, handler As AudioDjStudio.AudioDjStudio.SoundSyncLoadedEventHandler)
		AddHandler player.SoundSyncLoaded, handler
	End Sub

	''' <summary>
	''' Handlers run each time the player raises TriggerReached. This helper adds no filtering of
	''' its own.
	''' </summary>
	Friend Shared Sub AddTriggerReachedHandler(player As AudioDjStudio.AudioDjStudio, handler As AudioDjStudio.AudioDjStudio.TriggerReachedEventHandler)
		AddHandler player.TriggerReached, handler
	End Sub

	Friend Shared Sub AddWaveAnalysisStartHandler(player As AudioDjStudio.AudioDjStudio, handler As AudioDjStudio.AudioDjStudio.PlayerEventHandler)
		AddHandler player.WaveAnalysisStart, handler
	End Sub

	''' <summary>
	''' This is the progress event between WaveAnalysisStart and WaveAnalysisDone. It has its own
	''' delegate type, separate from the start and done events.
	''' </summary>
	Friend Shared Sub AddWaveAnalysisPercHandler(player As AudioDjStudio.AudioDjStudio, handler As AudioDjStudio.AudioDjStudio.WaveAnalysisPercEventHandler)
		AddHandler player.WaveAnalysisPerc, handler
	End Sub

	Friend Shared Sub AddWaveAnalysisDoneHandler(player As AudioDjStudio.AudioDjStudio, handler As AudioDjStudio.AudioDjStudio.WaveAnalysisDoneEventHandler)
		AddHandler player.WaveAnalysisDone, handler
	End Sub

	''' <summary>
	''' Mouse notifications and manual scroll events from the waveform scroller come through two
	''' separate events, so a caller that wants both must attach two handlers.
	''' </summary>
	Friend Shared Sub AddWaveScrollerMouseNotificationHandler(player As AudioDjStudio.AudioDjStudio, handler As AudioDjStudio.AudioDjStudio.WaveScrollerMouseNotificationEventHandler)
		AddHandler player.WaveScrollerMouseNotification, handler
	End Sub

	Friend Shared Sub AddWaveScrollerManualScrollHandler(player As AudioDjStudio.AudioDjStudio, handler As AudioDjStudio.AudioDjStudio.WaveScrollerManualScrollEventHandler)
		AddHandler player.WaveScrollerManualScroll, handler
	End Sub

	''' <summary>
	''' VU meter changes are raised on the player object. CreateVUMeter only sets up the meter, and
	''' this subscription is made separately.
	''' </summary>
	Friend Shared Sub AddVUMeterValueChangeHandler(player As AudioDjStudio.AudioDjStudio, handler As AudioDjStudio.AudioDjStudio.VUMeterValueChangeEventHandler)
		AddHandler player.VUMeterValueChange, handler
	End Sub

	Friend Shared Sub AddAudioExtractFromVideoStartHandler(player As AudioDjStudio.AudioDjStudio, handler As AudioDjStudio.AudioDjStudio.PlayerEventHandler)
		AddHandler player.AudioExtractFromVideoStart, handler
	End Sub

	''' <summary>
	''' Progress, start and done events for extracting audio from video each need their own
	''' subscription. The start event uses the generic PlayerEventHandler type.
	''' </summary>
	Friend Shared Sub AddAudioExtractFromVideoPercHandler(player As AudioDjStudio.AudioDjStudio, handler As AudioDjStudio.AudioDjStudio.AudioExtractFromVideoPercEventHandler)
		AddHandler player.AudioExtractFromVideoPerc, handler
	End Sub

	Friend Shared Sub AddAudioExtractFromVideoDoneHandler(player As AudioDjStudio.AudioDjStudio, handler As AudioDjStudio.AudioDjStudio.AudioExtractFromVideoDoneEventHandler)
		AddHandler player.AudioExtractFromVideoDone, handler
	End Sub

	''' <summary>
	''' Returns the library's count as an Integer. Callers can use it to check device indexes before
	''' passing them to InitSoundSystem or StreamOutputDeviceSet.
	''' </summary>
	Friend Shared Function GetOutputDevicesCount(player As AudioDjStudio.AudioDjStudio) As Integer
		Return player.GetOutputDevicesCount()
	End Function

	''' <summary>
	''' Passes the player count and four output device indexes through in the order given. All five
	''' are Shorts, so each argument must fit in the Short range. Unlike most helpers here, the
	''' result is a Short rather than an enumErrorCodes value.
	''' </summary>
	Friend Shared Function InitSoundSystem(player As AudioDjStudio.AudioDjStudio, playersCount As Short, outputDevice0 As Short, outputDevice1 As Short, outputDevice2 As Short, outputDevice3 As Short) As Short
		Return player.InitSoundSystem(playersCount, outputDevice0, outputDevice1, outputDevice2, outputDevice3)
	End Function

	''' <summary>
	''' Writes the BufferUpdateTime property on the player object itself, so the value applies to
	''' every player that object manages, not to a single player index.
	''' </summary>
	Friend Shared Sub SetBufferUpdateTime(player As AudioDjStudio.AudioDjStudio, time As Short)
		player.BufferUpdateTime = time
	End Sub

	''' <summary>
	''' Reading Control.Handle creates the native window if it does not exist yet. Calling this
	''' early therefore forces handle creation, and on a form that can affect later load ordering.
	''' </summary>
	Friend Shared Function GetControlHandle(ctrl As System.Windows.Forms.Control) As IntPtr
		Return ctrl.Handle
	End Function

	''' <summary>
	''' Connects the meter to a player index and a native window handle, usually obtained from
	''' GetControlHandle. That window must stay alive while the meter uses it.
	''' </summary>
	Friend Shared Function CreateVUMeter(meter As AudioDjStudio.VUMeter, playerIndex As Short, handle As IntPtr) As AudioDjStudio.enumErrorCodes
		Return meter.Create(playerIndex, handle)
	End Function

	''' <summary>
	''' duration is ByRef and is handed straight to the library, so the caller's own variable
	''' receives the value. The returned error code tells whether it was filled.
	''' </summary>
	Friend Shared Function SoundDurationGet(player As AudioDjStudio.AudioDjStudio, playerIndex As Short, ByRef duration As Double, applyTempo As Boolean) As AudioDjStudio.enumErrorCodes
		Return player.SoundDurationGet(playerIndex, duration, applyTempo)
	End Function

	''' <summary>
	''' The resolution is passed as the library's own enum value. This only forwards the request;
	''' the WaveAnalysis events attached above report the outcome.
	''' </summary>
	Friend Shared Function AnalyzeFullSound(wave As AudioDjStudio.Waveform, playerIndex As Short, resolution As AudioDjStudio.enumWaveformResolutions) As AudioDjStudio.enumErrorCodes
		Return wave.AnalyzeFullSound(playerIndex, resolution)
	End Function

	''' <summary>
	''' Only requests BPM detection for the player index. The BPMAvailable event attached through
	''' AddBPMAvailableHandler is where a result is delivered.
	''' </summary>
	Friend Shared Function RequestSoundBPM(player As AudioDjStudio.AudioDjStudio, playerIndex As Short) As AudioDjStudio.enumErrorCodes
		Return player.RequestSoundBPM(playerIndex)
	End Function

	''' <summary>
	''' Returns a Short count. Valid item indexes for PlayListGetItemString and PlayListRemoveItem
	''' are expected to lie within this count.
	''' </summary>
	Friend Shared Function PlayListGetCount(player As AudioDjStudio.AudioDjStudio, playerIndex As Short) As Short
		Return player.PlayListGetCount(playerIndex)
	End Function

	Friend Shared Function PlayListGetItemString(player As AudioDjStudio.AudioDjStudio, playerIndex As Short, itemIndex As Short, stringType As AudioDjStudio.enumPlayListStrings) As String
		Return player.PlayListGetItemString(playerIndex, itemIndex, stringType)
	End Function

	''' <summary>
	''' Removing an item can shift the positions of the items after it, so callers looping over
	''' indexes while removing should go from the last index down.
	''' </summary>
	Friend Shared Function PlayListRemoveItem(player As AudioDjStudio.AudioDjStudio, playerIndex As Short, itemIndex As Short) As AudioDjStudio.enumErrorCodes
		Return player.PlayListRemoveItem(playerIndex, itemIndex)
	End Function

	Friend Shared Function GetScaleUnits(player As AudioDjStudio.AudioDjStudio) As AudioDjStudio.enumScaleUnits
		Return player.ScaleUnits
	End Function

	''' <summary>
	''' ScaleUnits is a property of the player object, not of a single index. Changing it affects
	''' how every position value passed afterwards is read, so any saved positions should be
	''' interpreted in the same units.
	''' </summary>
	Friend Shared Sub SetScaleUnits(player As AudioDjStudio.AudioDjStudio, units As AudioDjStudio.enumScaleUnits)
		player.ScaleUnits = units
	End Sub

	''' <summary>
	''' beatIndex is an Integer, unlike most indexes here, which are Shorts. It selects a beat from
	''' detection set up by BeatsDetectSetRange, BeatsDetectSetParams and BeatsDetectRequest.
	''' </summary>
	Friend Shared Function BeatsDetectGetBeatPos(player As AudioDjStudio.AudioDjStudio, playerIndex As Short, beatIndex As Integer) As Integer
		Return player.BeatsDetectGetBeatPos(playerIndex, beatIndex)
	End Function

	Friend Shared Function GetListBoxItems(list As System.Windows.Forms.ListBox) As System.Windows.Forms.ListBox.ObjectCollection
		Return list.Items
	End Function

	''' <summary>
	''' ObjectCollection.Add returns the zero-based index of the new entry. On a sorted ListBox that
	''' index is where the item landed after sorting, which is not necessarily the end.
	''' </summary>
	Friend Shared Function AddListBoxItem(items As System.Windows.Forms.ListBox.ObjectCollection, item As Object) As Integer
		Return items.Add(item)
	End Function

	Friend Shared Sub SetControlEnabled(ctrl As System.Windows.Forms.Control, enabled As Boolean)
		ctrl.Enabled = enabled
	End Sub

	Friend Shared Sub SetLabelText(lbl As System.Windows.Forms.Label, text As String)
		lbl.Text = text
	End Sub

	''' <summary>
	''' Tag holds any object by reference. GetControlTag returns that same object, and
	''' ObjectToInteger can convert it back when an integer was stored.
	''' </summary>
	Friend Shared Sub SetControlTag(ctrl As System.Windows.Forms.Control, tag As Object)
		ctrl.Tag = tag
	End Sub

	''' <summary>
	''' Uses the Visual Basic Format function, so the style string follows VB format rules. For
	''' example, FormatValue(3.14159, "0.00") gives "3.14".
	''' </summary>
	Friend Shared Function FormatValue(value As Object, style As String) As String
		Return Strings.Format(value, style)
	End Function

	''' <summary>
	''' Refresh invalidates the control and its children and repaints them immediately, rather than
	''' waiting for the next message-loop pass.
	''' </summary>
	Friend Shared Sub RefreshControl(ctrl As System.Windows.Forms.Control)
		ctrl.Refresh()
	End Sub

	''' <summary>
	''' The color is stored per player index. Setting it for one index leaves the other players'
	''' waveform backgrounds as they were.
	''' </summary>
	Friend Shared Sub SetWaveformBackgroundColor(wave As AudioDjStudio.Waveform, playerIndex As Short, color As System.Drawing.Color)
		wave.ColorBackground(playerIndex) = color
	End Sub

	''' <summary>
	''' Application.DoEvents pumps queued window messages inside the current call. Event handlers,
	''' including timer ticks and clicks, can run re-entrantly before this returns, so shared state
	''' may change across the call.
	''' </summary>
	Friend Shared Sub ProcessPendingEvents()
		System.Windows.Forms.Application.DoEvents()
	End Sub

	''' <summary>
	''' This is the video counterpart of SoundDurationGet. duration is ByRef, so the caller's
	''' variable is filled, and applyTempo is forwarded unchanged.
	''' </summary>
	Friend Shared Function VideoDurationGet(video As AudioDjStudio.VideoPlayer, playerIndex As Short, ByRef duration As Double, applyTempo As Boolean) As AudioDjStudio.enumErrorCodes
		Return video.DurationGet(playerIndex, duration, applyTempo)
	End Function

	Friend Shared Function PauseVideo(video As AudioDjStudio.VideoPlayer, playerIndex As Short) As AudioDjStudio.enumErrorCodes
		Return video.Pause(playerIndex)
	End Function

	''' <summary>
	''' position is an Integer here, while SeekSound takes a UInteger. A negative Integer passed to
	''' SeekSound fails with OverflowException when converted.
	''' </summary>
	Friend Shared Function SeekVideo(video As AudioDjStudio.VideoPlayer, playerIndex As Short, position As Integer) As AudioDjStudio.enumErrorCodes
		Return video.Seek(playerIndex, position)
	End Function

	Friend Shared Function ResumeVideo(video As AudioDjStudio.VideoPlayer, playerIndex As Short) As AudioDjStudio.enumErrorCodes
		Return video.Resume(playerIndex)
	End Function

	''' <summary>
	''' The UInteger parameter means negative positions cannot reach the library. Converting them
	''' throws OverflowException at the call site.
	''' </summary>
	Friend Shared Function SeekSound(player As AudioDjStudio.AudioDjStudio, playerIndex As Short, position As UInteger) As AudioDjStudio.enumErrorCodes
		Return player.SeekSound(playerIndex, position)
	End Function

	''' <summary>
	''' handle is the value returned by CreateGraphicBar. The value is expected to fall within the
	''' range set by SetGraphicBarRange.
	''' </summary>
	Friend Shared Function SetGraphicBarValue(bars As AudioDjStudio.GraphicBarsMan, handle As IntPtr, value As Integer) As AudioDjStudio.enumErrorCodes
		Return bars.SetValue(handle, value)
	End Function

	''' <summary>
	''' The result includes the leading dot. For example, "C:\Music\song.mp3" gives ".mp3", and a
	''' path with no extension yields no letters at all.
	''' </summary>
	Friend Shared Function GetFileExtension(path As String) As String
		Return System.IO.Path.GetExtension(path)
	End Function

	''' <summary>
	''' UCase makes extension checks case-insensitive. For example, ".Mp3" becomes ".MP3", so one
	''' comparison against ".MP3" covers every casing.
	''' </summary>
	Friend Shared Function ToUpperText(text As String) As String
		Return UCase(text)
	End Function

	Friend Shared Function LoadVideoForTempoChange(video As AudioDjStudio.VideoPlayer, playerIndex As Short, path As String) As AudioDjStudio.enumErrorCodes
		Return video.LoadForTempoChange(playerIndex, path)
	End Function

	Friend Shared Function GetControlTag(ctrl As System.Windows.Forms.Control) As Object
		Return ctrl.Tag
	End Function

	''' <summary>
	''' CInt rounds halves to the nearest even number: 2.5 becomes 2 and 3.5 becomes 4. A
	''' non-numeric string such as "abc" throws InvalidCastException.
	''' </summary>
	Friend Shared Function ObjectToInteger(value As Object) As Integer
		Return CInt(value)
	End Function

	''' <summary>
	''' Loads a file by path into a player index. LoadSoundFromZip is the archive variant, and both
	''' return the library's error code instead of throwing.
	''' </summary>
	Friend Shared Function LoadSound(player As AudioDjStudio.AudioDjStudio, playerIndex As Short, path As String) As AudioDjStudio.enumErrorCodes
		Return player.LoadSound(playerIndex, path)
	End Function

	''' <summary>
	''' Graphics.FromHwnd returns a new Graphics object that the caller owns. It should be disposed
	''' after drawing so the window's device context is released.
	''' </summary>
	Friend Shared Function GraphicsFromHandle(handle As IntPtr) As System.Drawing.Graphics
		Return System.Drawing.Graphics.FromHwnd(handle)
	End Function

	''' <summary>
	''' Clear fills the whole clipping region of the Graphics object with one color. It is used to
	''' wipe a surface before redrawing on it.
	''' </summary>
	Friend Shared Sub ClearGraphics(gfx As System.Drawing.Graphics, color As System.Drawing.Color)
		gfx.Clear(color)
	End Sub

	''' <summary>
	''' Only the last extension is removed. For example, "C:\m\a.b.mp3" gives "a.b".
	''' </summary>
	Friend Shared Function GetFileNameWithoutExtension(path As String) As String
		Return System.IO.Path.GetFileNameWithoutExtension(path)
	End Function

	''' <summary>
	''' info is ByRef, so the library fills the caller's SoundInfo2 variable. Its contents should be
	''' read only after checking the returned code.
	''' </summary>
	Friend Shared Function SoundInfoGet(player As AudioDjStudio.AudioDjStudio, playerIndex As Short, ByRef info As AudioDjStudio.SoundInfo2) As AudioDjStudio.enumErrorCodes
		Return player.SoundInfoGet(playerIndex, info)
	End Function

	Friend Shared Function IsControlVisible(ctrl As System.Windows.Forms.Control) As Boolean
		Return ctrl.Visible
	End Function

	Friend Shared Function PauseSound(player As AudioDjStudio.AudioDjStudio, playerIndex As Short) As AudioDjStudio.enumErrorCodes
		Return player.PauseSound(playerIndex)
	End Function

	Friend Shared Function ResumeSound(player As AudioDjStudio.AudioDjStudio, playerIndex As Short) As AudioDjStudio.enumErrorCodes
		Return player.ResumeSound(playerIndex)
	End Function

	''' <summary>
	''' Callers can check this before SeekVideo, so that seeking is only attempted on sources the
	''' library reports as seekable.
	''' </summary>
	Friend Shared Function IsVideoSeekable(video As AudioDjStudio.VideoPlayer, playerIndex As Short) As Boolean
		Return video.IsSeekable(playerIndex)
	End Function

	''' <summary>
	''' position is ByRef. applyTempo is forwarded as given, so whether the position reflects tempo
	''' changes is decided by the caller.
	''' </summary>
	Friend Shared Function VideoPositionGet(video As AudioDjStudio.VideoPlayer, playerIndex As Short, ByRef position As Double, applyTempo As Boolean) As AudioDjStudio.enumErrorCodes
		Return video.PositionGet(playerIndex, position, applyTempo)
	End Function

	''' <summary>
	''' Returns the device index currently assigned to the player index. Pairing this with
	''' StreamOutputDeviceSet lets a caller move a player to another device and back.
	''' </summary>
	Friend Shared Function StreamOutputDeviceGet(player As AudioDjStudio.AudioDjStudio, playerIndex As Short) As Short
		Return player.StreamOutputDeviceGet(playerIndex)
	End Function

	Friend Shared Function StreamOutputDeviceSet(player As AudioDjStudio.AudioDjStudio, playerIndex As Short, device As Short) As AudioDjStudio.enumErrorCodes
		Return player.StreamOutputDeviceSet(playerIndex, device)
	End Function

	''' <summary>
	''' All five values go straight to the library, including the password string and the final
	''' flag. Nothing is checked or changed on the way.
	''' </summary>
	Friend Shared Function LoadSoundFromZip(player As AudioDjStudio.AudioDjStudio, playerIndex As Short, zipPath As String, fileName As String, password As String, flag As Boolean) As AudioDjStudio.enumErrorCodes
		Return player.LoadSoundFromZip(playerIndex, zipPath, fileName, password, flag)
	End Function

	''' <summary>
	''' startPos, endPos and loops are forwarded as Integers. PlaySoundRangeLoop below takes the
	''' same four arguments but calls a different library method.
	''' </summary>
	Friend Shared Function PlaySoundEnableLoop(player As AudioDjStudio.AudioDjStudio, playerIndex As Short, startPos As Integer, endPos As Integer, loops As Integer) As AudioDjStudio.enumErrorCodes
		Return player.PlaySoundEnableLoop(playerIndex, startPos, endPos, loops)
	End Function

	''' <summary>
	''' The indexer throws ArgumentOutOfRangeException when index is negative or not below the
	''' collection's Count.
	''' </summary>
	Friend Shared Function GetControlAt(controls As System.Windows.Forms.Control.ControlCollection, index As Integer) As System.Windows.Forms.Control
		Return controls(index)
	End Function

	Friend Shared Sub SetControlWidth(ctrl As System.Windows.Forms.Control, width As Integer)
		ctrl.Width = width
	End Sub

	''' <summary>
	''' Button is a flags value. A press of several buttons can combine bits, so exact equality with
	''' one button fails in that case.
	''' </summary>
	Friend Shared Function GetMouseButton(args As System.Windows.Forms.MouseEventArgs) As System.Windows.Forms.MouseButtons
		Return args.Button
	End Function

	''' <summary>
	''' Returns the shared Hand cursor from Cursors, together with GetDefaultCursor for restoring
	''' it. These cursors are shared and must not be disposed.
	''' </summary>
	Friend Shared Function GetHandCursor() As System.Windows.Forms.Cursor
		Return System.Windows.Forms.Cursors.Hand
	End Function

	Friend Shared Function GetDefaultCursor() As System.Windows.Forms.Cursor
		Return System.Windows.Forms.Cursors.Default
	End Function

	''' <summary>
	''' GetHdc locks the Graphics object until ReleaseGraphicsHdc is called on it. Meanwhile, other
	''' Graphics drawing calls on it throw, so the order is GetGraphicsHdc, BitmapViewDrawToHdc,
	''' then ReleaseGraphicsHdc.
	''' </summary>
	Friend Shared Function GetGraphicsHdc(gfx As System.Drawing.Graphics) As IntPtr
		Return gfx.GetHdc()
	End Function

	''' <summary>
	''' Draws into the device context from GetGraphicsHdc at rectangle x, y, width, height. startPos
	''' and endPos select the range, and the two Boolean options are forwarded as given.
	''' </summary>
	Friend Shared Function BitmapViewDrawToHdc(wave As AudioDjStudio.Waveform, playerIndex As Short, hdc As IntPtr, x As Integer, y As Integer, width As Integer, height As Integer, stereoMode As AudioDjStudio.enumWaveformStereoModes, firstOption As Boolean, secondOption As Boolean, startPos As Integer, endPos As Integer) As AudioDjStudio.enumErrorCodes
		Return wave.BitmapViewDrawToHdc(playerIndex, hdc, x, y, width, height, stereoMode, firstOption, secondOption, startPos, endPos)
	End Function

	''' <summary>
	''' Must be called once per GetGraphicsHdc on the same Graphics object. Without it, later
	''' drawing on that Graphics fails and the device context stays locked.
	''' </summary>
	Friend Shared Sub ReleaseGraphicsHdc(gfx As System.Drawing.Graphics)
		gfx.ReleaseHdc()
	End Sub

	Friend Shared Function IsTimerEnabled(tmr As System.Windows.Forms.Timer) As Boolean
		Return tmr.Enabled
	End Function

	''' <summary>
	''' The new brush wraps a GDI+ resource that the caller owns and should dispose after use.
	''' </summary>
	Friend Shared Function CreateSolidBrush(color As System.Drawing.Color) As System.Drawing.SolidBrush
		Return New System.Drawing.SolidBrush(color)
	End Function

	''' <summary>
	''' Returns an IntPtr handle to the created bar. That handle is what SetGraphicBarValue,
	''' SetGraphicBarRange and the settings helpers take afterwards.
	''' </summary>
	Friend Shared Function CreateGraphicBar(bars As AudioDjStudio.GraphicBarsMan, parent As IntPtr, x As Integer, y As Integer, width As Integer, height As Integer) As IntPtr
		Return bars.Create(parent, x, y, width, height)
	End Function

	''' <summary>
	''' Sets minimum and maximum values for the bar at handle. Values passed later to
	''' SetGraphicBarValue are expected to fall within them.
	''' </summary>
	Friend Shared Function SetGraphicBarRange(bars As AudioDjStudio.GraphicBarsMan, handle As IntPtr, minValue As Integer, maxValue As Integer) As AudioDjStudio.enumErrorCodes
		Return bars.SetRange(handle, minValue, maxValue)
	End Function

	''' <summary>
	''' settings is ByRef so the library fills it. A usual pattern is to read the settings, change
	''' some fields, then pass them to SetGraphicBarSettings.
	''' </summary>
	Friend Shared Function GetGraphicBarSettings(bars As AudioDjStudio.GraphicBarsMan, handle As IntPtr, ByRef settings As AudioDjStudio.GRAPHIC_BAR_SETTINGS) As AudioDjStudio.enumErrorCodes
		Return bars.GetGraphicalSettings(handle, settings)
	End Function

	Friend Shared Function SetGraphicBarSettings(bars As AudioDjStudio.GraphicBarsMan, handle As IntPtr, settings As AudioDjStudio.GRAPHIC_BAR_SETTINGS) As AudioDjStudio.enumErrorCodes
		Return bars.SetGraphicalSettings(handle, settings)
	End Function

	''' <summary>
	''' Like CreateGraphicBar, this returns a handle that identifies the scroller in
	''' SetScrollerViewLength and the settings calls below.
	''' </summary>
	Friend Shared Function CreateWaveformScroller(scroller As AudioDjStudio.WaveformScroller, playerIndex As Short, parent As IntPtr, x As Integer, y As Integer, width As Integer, height As Integer) As IntPtr
		Return scroller.Create(playerIndex, parent, x, y, width, height)
	End Function

	Friend Shared Function SetScrollerViewLength(scroller As AudioDjStudio.WaveformScroller, handle As IntPtr, viewLength As Integer) As AudioDjStudio.enumErrorCodes
		Return scroller.SetViewLength(handle, viewLength)
	End Function

	''' <summary>
	''' GetScrollerSettings and SetScrollerSettings both take settings ByRef, so the caller's
	''' variable is passed through in both directions.
	''' </summary>
	Friend Shared Function GetScrollerSettings(scroller As AudioDjStudio.WaveformScroller, handle As IntPtr, ByRef settings As AudioDjStudio.WAVEFORM_SCROLLER_SETTINGS) As AudioDjStudio.enumErrorCodes
		Return scroller.GetGraphicalSettings(handle, settings)
	End Function

	Friend Shared Function GetWaveformLineColor(wave As AudioDjStudio.Waveform, playerIndex As Short) As System.Drawing.Color
		Return wave.ColorLine(playerIndex)
	End Function

	Friend Shared Function SetScrollerSettings(scroller As AudioDjStudio.WaveformScroller, handle As IntPtr, ByRef settings As AudioDjStudio.WAVEFORM_SCROLLER_SETTINGS) As AudioDjStudio.enumErrorCodes
		Return scroller.SetGraphicalSettings(handle, settings)
	End Function

	''' <summary>
	''' X is measured in pixels from the left edge of the control that raised the event, not from
	''' the form or the screen.
	''' </summary>
	Friend Shared Function GetMouseX(args As System.Windows.Forms.MouseEventArgs) As Integer
		Return args.X
	End Function

	Friend Shared Function GetPlaybackTime(player As AudioDjStudio.AudioDjStudio, playerIndex As Short) As Integer
		Return player.GetPlaybackTime(playerIndex)
	End Function

	''' <summary>
	''' Analyses tags for the sound loaded in the given player index. The ID3V2 helpers below then
	''' work without a player index.
	''' </summary>
	Friend Shared Function AnalyzeTagsOnPlayer(tags As AudioDjStudio.TagsReaderMan, playerIndex As Short) As AudioDjStudio.enumTagAvailable
		Return tags.ALL_AnalyzeSoundOnPlayer(playerIndex)
	End Function

	''' <summary>
	''' frameId is forwarded as text. The Short count it returns bounds the frameIndex values used
	''' with ID3V2PictureFrameBitmapGet.
	''' </summary>
	Friend Shared Function ID3V2FrameCountGet(tags As AudioDjStudio.TagsReaderMan, frameId As String) As Short
		Return tags.ID3V2_FrameCountGet(frameId)
	End Function

	''' <summary>
	''' bitmapHandle, width and height are ByRef outputs. maxWidth and maxHeight go in as limits,
	''' and the output values should be read only after checking the returned code.
	''' </summary>
	Friend Shared Function ID3V2PictureFrameBitmapGet(tags As AudioDjStudio.TagsReaderMan, frameIndex As Integer, ByRef bitmapHandle As IntPtr, ByRef width As Integer, ByRef height As Integer, maxWidth As Integer, maxHeight As Integer) As AudioDjStudio.enumErrorCodes
		Return tags.ID3V2_PictureFrameBitmapGet(frameIndex, bitmapHandle, width, height, maxWidth, maxHeight)
	End Function

	Friend Shared Function GetSelectedListViewItems(list As System.Windows.Forms.ListView) As System.Windows.Forms.ListView.SelectedListViewItemCollection
		Return list.SelectedItems
	End Function

	''' <summary>
	''' Count of currently selected items. It is 0 when nothing is selected, so callers must check
	''' it before GetSelectedListViewItemAt(items, 0).
	''' </summary>
	Friend Shared Function GetSelectedItemsCount(items As System.Windows.Forms.ListView.SelectedListViewItemCollection) As Integer
		Return items.Count
	End Function

	''' <summary>
	''' The index is a position in the full item list. It differs from positions in
	''' SelectedListViewItemCollection once items are sorted or only some are selected.
	''' </summary>
	Friend Shared Function GetListViewItemAt(items As System.Windows.Forms.ListView.ListViewItemCollection, index As Integer) As System.Windows.Forms.ListViewItem
		Return items(index)
	End Function

	Friend Shared Sub SetListViewItemSelected(item As System.Windows.Forms.ListViewItem, selected As Boolean)
		item.Selected = selected
	End Sub

	Friend Shared Function GetSelectedListViewItemAt(items As System.Windows.Forms.ListView.SelectedListViewItemCollection, index As Integer) As System.Windows.Forms.ListViewItem
		Return items(index)
	End Function

	Friend Shared Function GetListViewItemTag(item As System.Windows.Forms.ListViewItem) As Object
		Return item.Tag
	End Function

	''' <summary>
	''' Index is -1 for an item that is not currently in a ListView. It only gives a position in the
	''' list once the item has been added.
	''' </summary>
	Friend Shared Function GetListViewItemIndex(item As System.Windows.Forms.ListViewItem) As Integer
		Return item.Index
	End Function

	''' <summary>
	''' CompareObjectEqual decides the comparison from the runtime types of both values. With
	''' textCompare True, strings compare case-insensitively, so "abc" equals "ABC".
	''' </summary>
	Friend Shared Function CompareObjectsEqual(left As Object, right As Object, textCompare As Boolean) As Object
		Return Microsoft.VisualBasic.CompilerServices.Operators.CompareObjectEqual(left, right, textCompare)
	End Function

	''' <summary>
	''' And is resolved at run time. On Booleans it is a logical and; on integers it works bit by
	''' bit, for example 6 And 3 gives 2.
	''' </summary>
	Friend Shared Function AndObjects(left As Object, right As Object) As Object
		Return left And right
	End Function

	''' <summary>
	''' Numbers convert as zero to False and anything else to True. Strings must be "True", "False"
	''' or numeric, or InvalidCastException is thrown.
	''' </summary>
	Friend Shared Function ObjectToBoolean(value As Object) As Boolean
		Return CBool(value)
	End Function

	''' <summary>
	''' The &amp; operator converts both sides to strings before joining, so 1 &amp; 2 gives "12"
	''' rather than 3.
	''' </summary>
	Friend Shared Function ConcatenateObjects(left As Object, right As Object) As Object
		Return left & right
	End Function

	''' <summary>
	''' Sets a member chosen by name at run time. If no matching member exists on the instance, a
	''' MissingMemberException is thrown at the call.
	''' </summary>
	Friend Shared Sub LateSetMember(instance As Object, type As System.Type, memberName As String, arguments As Object(), argumentNames As String(), typeArguments As System.Type(), optimisticSet As Boolean, rValueBase As Boolean)
		Microsoft.VisualBasic.CompilerServices.NewLateBinding.LateSetComplex(instance, type, memberName, arguments, argumentNames, typeArguments, optimisticSet, rValueBase)
	End Sub

	Friend Shared Function SoundPositionGet(player As AudioDjStudio.AudioDjStudio, playerIndex As Short, ByRef position As Double, applyTempo As Boolean) As AudioDjStudio.enumErrorCodes
		Return player.SoundPositionGet(playerIndex, position, applyTempo)
	End Function

	''' <summary>
	''' Returns the position already formatted as text. The separators and millisecond digit count
	''' are passed through, and applyTempo is forwarded as given.
	''' </summary>
	Friend Shared Function SoundPositionStringGet(player As AudioDjStudio.AudioDjStudio, playerIndex As Short, showHours As Boolean, showMs As Boolean, separator As String, msSeparator As String, msDigits As Integer, applyTempo As Boolean) As String
		Return player.SoundPositionStringGet(playerIndex, showHours, showMs, separator, msSeparator, msDigits, applyTempo)
	End Function

	''' <summary>
	''' Formats a millisecond value without reading any player position. It uses the same formatting
	''' options as SoundPositionStringGet, so the two can produce matching text.
	''' </summary>
	Friend Shared Function FromMsToFormattedTime(player As AudioDjStudio.AudioDjStudio, ms As Double, showHours As Boolean, showMs As Boolean, separator As String, msSeparator As String, msDigits As Integer) As String
		Return player.FromMsToFormattedTime(ms, showHours, showMs, separator, msSeparator, msDigits)
	End Function

	Friend Shared Function IsControlEnabled(ctrl As System.Windows.Forms.Control) As Boolean
		Return ctrl.Enabled
	End Function

	''' <summary>
	''' GetPixel throws ArgumentOutOfRangeException when x or y falls outside the bitmap's width or
	''' height.
	''' </summary>
	Friend Shared Function GetBitmapPixel(bmp As System.Drawing.Bitmap, x As Integer, y As Integer) As System.Drawing.Color
		Return bmp.GetPixel(x, y)
	End Function

	Friend Shared Function GetDragData(args As System.Windows.Forms.DragEventArgs) As System.Windows.Forms.IDataObject
		Return args.Data
	End Function

	''' <summary>
	''' GetData returns Nothing when the data holds no entry in the requested format. For
	''' DataFormats.FileDrop, the result is a String array of paths.
	''' </summary>
	Friend Shared Function GetDataInFormat(data As System.Windows.Forms.IDataObject, format As String, autoConvert As Boolean) As Object
		Return data.GetData(format, autoConvert)
	End Function

	''' <summary>
	''' A drop is allowed only if Effect is set to an allowed value, usually in DragEnter or
	''' DragOver. Leaving it at None refuses the drop.
	''' </summary>
	Friend Shared Sub SetDragEffect(args As System.Windows.Forms.DragEventArgs, effect As System.Windows.Forms.DragDropEffects)
		args.Effect = effect
	End Sub

	''' <summary>
	''' Returns its argument as is. A value type passed in arrives boxed as an Object.
	''' </summary>
	Friend Shared Function UnwrapObjectValue(value As Object) As Object
		Return value
	End Function

	''' <summary>
	''' Val reads digits from the start and stops at the first character it cannot use. For example,
	''' "12abc" gives 12 and "1,5" gives 1, with no exception.
	''' </summary>
	Friend Shared Function ObjectValue(value As Object) As Double
		Return Val(value)
	End Function

	''' <summary>
	''' Looks up a cue position by its name string for the given player index.
	''' </summary>
	Friend Shared Function CuePointsGetPos(player As AudioDjStudio.AudioDjStudio, playerIndex As Short, cueName As String) As Integer
		Return player.CuePointsGetPos(playerIndex, cueName)
	End Function

	Friend Shared Sub SetControlLeft(ctrl As System.Windows.Forms.Control, value As Integer)
		ctrl.Left = value
	End Sub

	Friend Shared Sub SetControlTop(ctrl As System.Windows.Forms.Control, value As Integer)
		ctrl.Top = value
	End Sub

	''' <summary>
	''' The volume scale enum tells the library how to read the Single volume value, and both are
	''' forwarded unchanged.
	''' </summary>
	Friend Shared Function StreamVolumeDirectSoundBufferSet(player As AudioDjStudio.AudioDjStudio, playerIndex As Short, volume As Single, scale As AudioDjStudio.enumVolumeScales) As AudioDjStudio.enumErrorCodes
		Return player.StreamVolumeDirectSoundBufferSet(playerIndex, volume, scale)
	End Function

	''' <summary>
	''' Sets a player's alpha value within the given mixer. Unlike most helpers here, the mixer
	''' index comes before the player index.
	''' </summary>
	Friend Shared Function PlayerAlphaSet(mixer As AudioDjStudio.VideoMixer, mixerIndex As Integer, playerIndex As Short, alpha As Integer) As AudioDjStudio.enumErrorCodes
		Return mixer.PlayerAlphaSet(mixerIndex, playerIndex, alpha)
	End Function

	Friend Shared Function GetHorizontalScroll(ctrl As System.Windows.Forms.ScrollableControl) As System.Windows.Forms.HScrollProperties
		Return ctrl.HorizontalScroll
	End Function

	''' <summary>
	''' Works for both horizontal and vertical scroll properties, since HScrollProperties and
	''' VScrollProperties both derive from ScrollProperties.
	''' </summary>
	Friend Shared Function IsScrollVisible(scroll As System.Windows.Forms.ScrollProperties) As Boolean
		Return scroll.Visible
	End Function

	Friend Shared Function GetVerticalScroll(ctrl As System.Windows.Forms.ScrollableControl) As System.Windows.Forms.VScrollProperties
		Return ctrl.VerticalScroll
	End Function

	''' <summary>
	''' ImageIndex is -1 when no image from the image list is assigned to the item.
	''' </summary>
	Friend Shared Function GetListViewItemImageIndex(item As System.Windows.Forms.ListViewItem) As Integer
		Return item.ImageIndex
	End Function

	''' <summary>
	''' Calling this again for the same control replaces its previous tooltip text rather than
	''' adding a second one.
	''' </summary>
	Friend Shared Sub SetToolTipText(tip As System.Windows.Forms.ToolTip, ctrl As System.Windows.Forms.Control, text As String)
		tip.SetToolTip(ctrl, text)
	End Sub

	Friend Shared Function AddColumnHeader(columns As System.Windows.Forms.ListView.ColumnHeaderCollection, text As String, width As Integer) As System.Windows.Forms.ColumnHeader
		Return columns.Add(text, width)
	End Function

	''' <summary>
	''' Adds the column at the end and returns the new header. The alignment applies to the column's
	''' displayed text.
	''' </summary>
	Friend Shared Function AddAlignedColumnHeader(columns As System.Windows.Forms.ListView.ColumnHeaderCollection, text As String, width As Integer, alignment As System.Windows.Forms.HorizontalAlignment) As System.Windows.Forms.ColumnHeader
		Return columns.Add(text, width, alignment)
	End Function

	Friend Shared Sub SetFullRowSelect(list As System.Windows.Forms.ListView, value As Boolean)
		list.FullRowSelect = value
	End Sub

	Friend Shared Function GetColumnHeaderText(column As System.Windows.Forms.ColumnHeader) As String
		Return column.Text
	End Function

	''' <summary>
	''' Both dialog factories return disposable objects that the caller owns. They should be
	''' disposed after ShowCommonDialog returns.
	''' </summary>
	Friend Shared Function CreateOpenFileDialog() As System.Windows.Forms.OpenFileDialog
		Return New System.Windows.Forms.OpenFileDialog()
	End Function

	''' <summary>
	''' Uses My.Computer.FileSystem-style access through the proxy that is passed in. It returns
	''' False rather than throwing when the path is absent.
	''' </summary>
	Friend Shared Function DirectoryExists(fileSystem As Microsoft.VisualBasic.MyServices.FileSystemProxy, path As String) As Boolean
		Return fileSystem.DirectoryExists(path)
	End Function

	Friend Shared Sub SetInitialDirectory(dialog As System.Windows.Forms.FileDialog, path As String)
		dialog.InitialDirectory = path
	End Sub

	Friend Shared Function GetSpecialFolderPath(folder As System.Environment.SpecialFolder) As String
		Return System.Environment.GetFolderPath(folder)
	End Function

	Friend Shared Sub SetDialogFilter(dialog As System.Windows.Forms.FileDialog, filter As String)
		dialog.Filter = filter
	End Sub

	''' <summary>
	''' FilterIndex is 1-based. With the filter "Audio|*.mp3|All|*.*", index 2 selects the "All"
	''' entry.
	''' </summary>
	Friend Shared Sub SetDialogFilterIndex(dialog As System.Windows.Forms.FileDialog, index As Integer)
		dialog.FilterIndex = index
	End Sub

	Friend Shared Sub SetDialogFileName(dialog As System.Windows.Forms.FileDialog, fileName As String)
		dialog.FileName = fileName
	End Sub

	''' <summary>
	''' When True, the dialog puts the process's current directory back as it was after it closes,
	''' so relative paths elsewhere keep their meaning.
	''' </summary>
	Friend Shared Sub SetRestoreDirectory(dialog As System.Windows.Forms.FileDialog, value As Boolean)
		dialog.RestoreDirectory = value
	End Sub

	''' <summary>
	''' Multiselect allows several files to be picked. Callers then read GetDialogFileNames instead
	''' of GetDialogFileName.
	''' </summary>
	Friend Shared Sub SetMultiselect(dialog As System.Windows.Forms.OpenFileDialog, value As Boolean)
		dialog.Multiselect = value
	End Sub

	Friend Shared Sub SetCheckPathExists(dialog As System.Windows.Forms.FileDialog, value As Boolean)
		dialog.CheckPathExists = value
	End Sub

	Friend Shared Sub SetCheckFileExists(dialog As System.Windows.Forms.OpenFileDialog, value As Boolean)
		dialog.CheckFileExists = value
	End Sub

	Friend Shared Sub SetReadOnlyChecked(dialog As System.Windows.Forms.OpenFileDialog, value As Boolean)
		dialog.ReadOnlyChecked = value
	End Sub

	Friend Shared Sub SetDialogTitle(dialog As System.Windows.Forms.FileDialog, title As String)
		dialog.Title = title
	End Sub

	''' <summary>
	''' Blocks until the dialog closes. A confirmed selection returns DialogResult.OK, and Cancel or
	''' closing the window returns Cancel.
	''' </summary>
	Friend Shared Function ShowCommonDialog(dialog As System.Windows.Forms.CommonDialog) As System.Windows.Forms.DialogResult
		Return dialog.ShowDialog()
	End Function

	Friend Shared Function GetDialogFileName(dialog As System.Windows.Forms.FileDialog) As String
		Return dialog.FileName
	End Function

	''' <summary>
	''' Returns the folder part of the path, for example "C:\m\a.mp3" gives "C:\m". For a root path
	''' such as "C:\" it returns Nothing.
	''' </summary>
	Friend Shared Function GetDirectoryName(path As String) As String
		Return System.IO.Path.GetDirectoryName(path)
	End Function

	Friend Shared Function GetDialogFileNames(dialog As System.Windows.Forms.FileDialog) As String()
		Return dialog.FileNames
	End Function

	''' <summary>
	''' Creating a FileInfo does not require the file to exist. Members such as Length throw
	''' FileNotFoundException later if the file is missing.
	''' </summary>
	Friend Shared Function CreateFileInfo(path As String) As System.IO.FileInfo
		Return New System.IO.FileInfo(path)
	End Function

	''' <summary>
	''' For "C:\m\a.mp3" this gives "C:\", the drive or share root only.
	''' </summary>
	Friend Shared Function GetPathRoot(path As String) As String
		Return System.IO.Path.GetPathRoot(path)
	End Function

	Friend Shared Function GetFileName(path As String) As String
		Return System.IO.Path.GetFileName(path)
	End Function

	Friend Shared Function GetFileInfoName(info As System.IO.FileInfo) As String
		Return info.Name
	End Function

	''' <summary>
	''' Like Path.GetExtension, Extension keeps the leading dot, so ".mp3" rather than "mp3".
	''' </summary>
	Friend Shared Function GetFileSystemInfoExtension(info As System.IO.FileSystemInfo) As String
		Return info.Extension
	End Function

	Friend Shared Function GetFileInfo(fileSystem As Microsoft.VisualBasic.MyServices.FileSystemProxy, path As String) As System.IO.FileInfo
		Return fileSystem.GetFileInfo(path)
	End Function

	''' <summary>
	''' Throws FileNotFoundException when the file does not exist at the moment of reading. The
	''' result is a Long byte count.
	''' </summary>
	Friend Shared Function GetFileLength(info As System.IO.FileInfo) As Long
		Return info.Length
	End Function

	Friend Shared Function LongToString(value As Long) As String
		Return CStr(value)
	End Function

	''' <summary>
	''' The time is returned in UTC, not local time, so comparisons should use other UTC values.
	''' </summary>
	Friend Shared Function GetCreationTimeUtc(info As System.IO.FileSystemInfo) As System.DateTime
		Return info.CreationTimeUtc
	End Function

	''' <summary>
	''' Loads a playlist by path into a player index. The playlist mode enum decides how the library
	''' treats the list, and it is forwarded unchanged.
	''' </summary>
	Friend Shared Function PlayListLoadSync(player As AudioDjStudio.AudioDjStudio, playerIndex As Short, path As String, mode As AudioDjStudio.enumPlayListModes) As AudioDjStudio.enumErrorCodes
		Return player.PlayListLoadSync(playerIndex, path, mode)
	End Function

	''' <summary>
	''' position is a Short, so insert positions above 32767 cannot be passed.
	''' </summary>
	Friend Shared Function PlayListAddItem(player As AudioDjStudio.AudioDjStudio, playerIndex As Short, path As String, position As Short) As AudioDjStudio.enumErrorCodes
		Return player.PlayListAddItem(playerIndex, path, position)
	End Function

	Friend Shared Function CreateSaveFileDialog() As System.Windows.Forms.SaveFileDialog
		Return New System.Windows.Forms.SaveFileDialog()
	End Function

	''' <summary>
	''' With OverwritePrompt True, choosing an existing file asks the user before the dialog
	''' returns.
	''' </summary>
	Friend Shared Sub SetOverwritePrompt(dialog As System.Windows.Forms.SaveFileDialog, value As Boolean)
		dialog.OverwritePrompt = value
	End Sub

	Friend Shared Function GetDialogFilterIndex(dialog As System.Windows.Forms.FileDialog) As Integer
		Return dialog.FilterIndex
	End Function

	''' <summary>
	''' The format argument comes from the library's playlist formats enum. It is usually derived
	''' from GetDialogFilterIndex after a save dialog closes.
	''' </summary>
	Friend Shared Function PlayListSave(player As AudioDjStudio.AudioDjStudio, playerIndex As Short, path As String, format As AudioDjStudio.enumPlayListFormats) As AudioDjStudio.enumErrorCodes
		Return player.PlayListSave(playerIndex, path, format)
	End Function

	Friend Shared Sub ClearListViewItems(items As System.Windows.Forms.ListView.ListViewItemCollection)
		items.Clear()
	End Sub

	Friend Shared Function IsListViewItemSelected(item As System.Windows.Forms.ListViewItem) As Boolean
		Return item.Selected
	End Function

	''' <summary>
	''' Later items move down one index after removal, so loops that remove while counting upward
	''' skip items.
	''' </summary>
	Friend Shared Sub RemoveListViewItemAt(items As System.Windows.Forms.ListView.ListViewItemCollection, index As Integer)
		items.RemoveAt(index)
	End Sub

	Friend Shared Function GetSubItems(item As System.Windows.Forms.ListViewItem) As System.Windows.Forms.ListViewItem.ListViewSubItemCollection
		Return item.SubItems
	End Function

	''' <summary>
	''' SubItems(0) is the item's own first column, matching its Text. Additional columns start at
	''' index 1.
	''' </summary>
	Friend Shared Function GetSubItemAt(subItems As System.Windows.Forms.ListViewItem.ListViewSubItemCollection, index As Integer) As System.Windows.Forms.ListViewItem.ListViewSubItem
		Return subItems(index)
	End Function

	Friend Shared Function GetSubItemText(subItem As System.Windows.Forms.ListViewItem.ListViewSubItem) As String
		Return subItem.Text
	End Function

	''' <summary>
	''' CDbl reads the string using the current culture's number format and throws
	''' InvalidCastException on text that is not numeric, unlike TextValue.
	''' </summary>
	Friend Shared Function StringToDouble(value As String) As Double
		Return CDbl(value)
	End Function

	''' <summary>
	''' The column index is zero-based and matches the order of the ListView's column headers.
	''' </summary>
	Friend Shared Function GetClickedColumn(args As System.Windows.Forms.ColumnClickEventArgs) As Integer
		Return args.Column
	End Function

	''' <summary>
	''' Calls a member by name at run time. Entries in copyBack mark which arguments receive values
	''' written back from ByRef parameters after the call.
	''' </summary>
	Friend Shared Function LateCallMember(instance As Object, type As System.Type, memberName As String, arguments As Object(), argumentNames As String(), typeArguments As System.Type(), copyBack As Boolean(), ignoreReturn As Boolean) As Object
		Return Microsoft.VisualBasic.CompilerServices.NewLateBinding.LateCall(instance, type, memberName, arguments, argumentNames, typeArguments, copyBack, ignoreReturn)
	End Function

	Friend Shared Function GetListViewSorting(list As System.Windows.Forms.ListView) As System.Windows.Forms.SortOrder
		Return list.Sorting
	End Function

	''' <summary>
	''' Setting Sorting to Ascending or Descending re-sorts the items at once, so item indexes can
	''' change.
	''' </summary>
	Friend Shared Sub SetListViewSorting(list As System.Windows.Forms.ListView, order As System.Windows.Forms.SortOrder)
		list.Sorting = order
	End Sub

	Friend Shared Function CreateArrayList() As System.Collections.ArrayList
		Return New System.Collections.ArrayList()
	End Function

	''' <summary>
	''' The enumerator reflects the selection at the time it is used. MoveEnumeratorNext must return
	''' True before GetEnumeratorCurrent is read.
	''' </summary>
	Friend Shared Function GetSelectedItemsEnumerator(items As System.Windows.Forms.ListView.SelectedListViewItemCollection) As System.Collections.IEnumerator
		Return items.GetEnumerator()
	End Function

	Friend Shared Function GetEnumeratorCurrent(enumerator As System.Collections.IEnumerator) As Object
		Return enumerator.Current
	End Function

	Friend Shared Function GetListViewItemText(item As System.Windows.Forms.ListViewItem) As String
		Return item.Text
	End Function

	''' <summary>
	''' ArrayList.Add returns the zero-based index of the new element, which equals the count before
	''' the add.
	''' </summary>
	Friend Shared Function AddToArrayList(list As System.Collections.ArrayList, value As Object) As Integer
		Return list.Add(value)
	End Function

	Friend Shared Function MoveEnumeratorNext(enumerator As System.Collections.IEnumerator) As Boolean
		Return enumerator.MoveNext()
	End Function

	Friend Shared Function GetArrayListCount(list As System.Collections.ArrayList) As Integer
		Return list.Count
	End Function

	''' <summary>
	''' DoDragDrop blocks until the drop finishes or is cancelled, then returns the effect the
	''' target chose.
	''' </summary>
	Friend Shared Function StartDragDrop(ctrl As System.Windows.Forms.Control, data As Object, allowedEffects As System.Windows.Forms.DragDropEffects) As System.Windows.Forms.DragDropEffects
		Return ctrl.DoDragDrop(data, allowedEffects)
	End Function

	''' <summary>
	''' Clearing the selected items deselects them only. The items remain in the ListView.
	''' </summary>
	Friend Shared Sub ClearSelectedItems(items As System.Windows.Forms.ListView.SelectedListViewItemCollection)
		items.Clear()
	End Sub

	Friend Shared Sub SetListViewItemImageIndex(item As System.Windows.Forms.ListViewItem, index As Integer)
		item.ImageIndex = index
	End Sub

	Friend Shared Sub SetSubItemText(subItem As System.Windows.Forms.ListViewItem.ListViewSubItem, text As String)
		subItem.Text = text
	End Sub

	''' <summary>
	''' Scrolls the ListView as needed so that the item becomes visible. The selection does not
	''' change.
	''' </summary>
	Friend Shared Sub EnsureItemVisible(item As System.Windows.Forms.ListViewItem)
		item.EnsureVisible()
	End Sub

	''' <summary>
	''' ToolStripItemCollection derives from ArrangedElementCollection, so this count bounds the
	''' indexes used with GetToolStripItemAt.
	''' </summary>
	Friend Shared Function GetArrangedElementCount(elements As System.Windows.Forms.Layout.ArrangedElementCollection) As Integer
		Return elements.Count
	End Function

	Friend Shared Function GetToolStripItemAt(items As System.Windows.Forms.ToolStripItemCollection, index As Integer) As System.Windows.Forms.ToolStripItem
		Return items(index)
	End Function

	Friend Shared Sub SetMenuItemChecked(item As System.Windows.Forms.ToolStripMenuItem, value As Boolean)
		item.Checked = value
	End Sub

	''' <summary>
	''' Not is resolved at run time. It turns True into False, but on integers it flips every bit,
	''' for example Not 5 gives -6.
	''' </summary>
	Friend Shared Function NotObject(value As Object) As Object
		Return Not value
	End Function

	''' <summary>
	''' Consecutive separators produce empty entries. For example, "a,,b" split on a comma gives
	''' three elements, the middle one empty.
	''' </summary>
	Friend Shared Function SplitText(text As String, separators As Char()) As String()
		Return text.Split(separators)
	End Function

	Friend Shared Function IsMenuItemChecked(item As System.Windows.Forms.ToolStripMenuItem) As Boolean
		Return item.Checked
	End Function

	Friend Shared Function GetListBoxItemAt(items As System.Windows.Forms.ListBox.ObjectCollection, index As Integer) As Object
		Return items(index)
	End Function

	''' <summary>
	''' For a string this is the character count. For other types the VB Len rules apply, so callers
	''' should pass strings.
	''' </summary>
	Friend Shared Function LengthOf(value As Object) As Integer
		Return Len(value)
	End Function

	''' <summary>
	''' When length exceeds the text, the whole string is returned. A negative length throws
	''' ArgumentException.
	''' </summary>
	Friend Shared Function LeftOf(text As String, length As Integer) As String
		Return Strings.Left(text, length)
	End Function

	Friend Shared Function PlayVideoRangeWithLoop(video As AudioDjStudio.VideoPlayer, playerIndex As Short, startPos As Integer, endPos As Integer, loops As Integer) As AudioDjStudio.enumErrorCodes
		Return video.PlayRangeWithLoop(playerIndex, startPos, endPos, loops)
	End Function

	''' <summary>
	''' This and PlaySoundEnableLoop take identical arguments but call different library methods, so
	''' they are not interchangeable.
	''' </summary>
	Friend Shared Function PlaySoundRangeLoop(player As AudioDjStudio.AudioDjStudio, playerIndex As Short, startPos As Integer, endPos As Integer, loops As Integer) As AudioDjStudio.enumErrorCodes
		Return player.PlaySoundRangeLoop(playerIndex, startPos, endPos, loops)
	End Function

	Friend Shared Function GetTextLength(text As String) As Integer
		Return text.Length
	End Function

	Friend Shared Sub SetButtonText(button As System.Windows.Forms.ButtonBase, text As String)
		button.Text = text
	End Sub

	Friend Shared Function PlayVideoDisableLoop(video As AudioDjStudio.VideoPlayer, playerIndex As Short) As AudioDjStudio.enumErrorCodes
		Return video.PlayDisableLoop(playerIndex)
	End Function

	Friend Shared Function PlayVideo(video As AudioDjStudio.VideoPlayer, playerIndex As Short) As AudioDjStudio.enumErrorCodes
		Return video.Play(playerIndex)
	End Function

	Friend Shared Function PlaySoundDisableLoop(player As AudioDjStudio.AudioDjStudio, playerIndex As Short) As AudioDjStudio.enumErrorCodes
		Return player.PlaySoundDisableLoop(playerIndex)
	End Function

	Friend Shared Function PlaySound(player As AudioDjStudio.AudioDjStudio, playerIndex As Short) As AudioDjStudio.enumErrorCodes
		Return player.PlaySound(playerIndex)
	End Function

	''' <summary>
	''' TextValue and ObjectValue both use Val, so text without a number in front gives 0 instead of
	''' throwing.
	''' </summary>
	Friend Shared Function TextValue(text As String) As Double
		Return Val(text)
	End Function

	''' <summary>
	''' CUInt throws OverflowException on negative numbers, for example "-1", and
	''' InvalidCastException on text that is not numeric.
	''' </summary>
	Friend Shared Function StringToUInteger(value As String) As UInteger
		Return CUInt(value)
	End Function

	Friend Shared Function ObjectToDouble(value As Object) As Double
		Return CDbl(value)
	End Function

	Friend Shared Function GetListBoxItemsCount(items As System.Windows.Forms.ListBox.ObjectCollection) As Integer
		Return items.Count
	End Function

	''' <summary>
	''' lineId identifies the vertical line to remove for this player index, as passed to the
	''' library.
	''' </summary>
	Friend Shared Function BitmapViewVerticalLineRemove(wave As AudioDjStudio.Waveform, playerIndex As Short, lineId As Short) As AudioDjStudio.enumErrorCodes
		Return wave.BitmapViewVerticalLineRemove(playerIndex, lineId)
	End Function

	Friend Shared Sub ClearListBoxItems(items As System.Windows.Forms.ListBox.ObjectCollection)
		items.Clear()
	End Sub

	''' <summary>
	''' Sets the range that BeatsDetectRequest works on. It is called before the request, with
	''' positions in the current ScaleUnits.
	''' </summary>
	Friend Shared Function BeatsDetectSetRange(player As AudioDjStudio.AudioDjStudio, playerIndex As Short, startPos As Integer, endPos As Integer) As AudioDjStudio.enumErrorCodes
		Return player.BeatsDetectSetRange(playerIndex, startPos, endPos)
	End Function

	''' <summary>
	''' The three Single parameters are forwarded in the order given, with no checks on their
	''' values.
	''' </summary>
	Friend Shared Function BeatsDetectSetParams(player As AudioDjStudio.AudioDjStudio, playerIndex As Short, firstParam As Single, secondParam As Single, thirdParam As Single) As AudioDjStudio.enumErrorCodes
		Return player.BeatsDetectSetParams(playerIndex, firstParam, secondParam, thirdParam)
	End Function

	Friend Shared Function BeatsDetectRequest(player As AudioDjStudio.AudioDjStudio, playerIndex As Short) As AudioDjStudio.enumErrorCodes
		Return player.BeatsDetectRequest(playerIndex)
	End Function

	''' <summary>
	''' The effect type and one Integer parameter go through unchanged. Effects_DirectXRemove takes
	''' the same effect enum without the parameter.
	''' </summary>
	Friend Shared Function Effects_DirectXApply(effects As AudioDjStudio.EffectsMan, playerIndex As Short, effect As AudioDjStudio.enumDirectXEffects, param As Integer) As AudioDjStudio.enumErrorCodes
		Return effects.DirectXApply(playerIndex, effect, param)
	End Function

	Friend Shared Function Effects_DirectXRemove(effects As AudioDjStudio.EffectsMan, playerIndex As Short, effect As AudioDjStudio.enumDirectXEffects) As AudioDjStudio.enumErrorCodes
		Return effects.DirectXRemove(playerIndex, effect)
	End Function

	''' <summary>
	''' params is ByRef, so the caller's EffectsFlanger variable is filled. It can be changed and
	''' then passed to Effects_FlangerSetParams.
	''' </summary>
	Friend Shared Function Effects_FlangerGetParams(effects As AudioDjStudio.EffectsMan, playerIndex As Short, ByRef params As AudioDjStudio.EffectsFlanger) As AudioDjStudio.enumErrorCodes
		Return effects.FlangerGetParams(playerIndex, params)
	End Function

	Friend Shared Function Effects_FlangerSetParams(effects As AudioDjStudio.EffectsMan, playerIndex As Short, params As AudioDjStudio.EffectsFlanger) As AudioDjStudio.enumErrorCodes
		Return effects.FlangerSetParams(playerIndex, params)
	End Function

	Friend Shared Function Effects_EchoSetParams(effects As AudioDjStudio.EffectsMan, playerIndex As Short, params As AudioDjStudio.EffectsEcho) As AudioDjStudio.enumErrorCodes
		Return effects.EchoSetParams(playerIndex, params)
	End Function

	Friend Shared Function Effects_DistortionSetParams(effects As AudioDjStudio.EffectsMan, playerIndex As Short, params As AudioDjStudio.EffectsDistortion) As AudioDjStudio.enumErrorCodes
		Return effects.DistortionSetParams(playerIndex, params)
	End Function

	Friend Shared Function Effects_ChorusSetParams(effects As AudioDjStudio.EffectsMan, playerIndex As Short, params As AudioDjStudio.EffectsChorus) As AudioDjStudio.enumErrorCodes
		Return effects.ChorusSetParams(playerIndex, params)
	End Function

	Friend Shared Function Effects_ReverbSetParams(effects As AudioDjStudio.EffectsMan, playerIndex As Short, params As AudioDjStudio.EffectsWavesReverb) As AudioDjStudio.enumErrorCodes
		Return effects.ReverbSetParams(playerIndex, params)
	End Function

	Friend Shared Function Effects_GargleSetParams(effects As AudioDjStudio.EffectsMan, playerIndex As Short, params As AudioDjStudio.EffectsGargle) As AudioDjStudio.enumErrorCodes
		Return effects.GargleSetParams(playerIndex, params)
	End Function

	''' <summary>
	''' The channel mask and the six Single parameters are passed through in their given order.
	''' Effects_PhaserEnable has the same shape but calls a different library method.
	''' </summary>
	Friend Shared Function Effects_AutoWahEnable(effects As AudioDjStudio.EffectsMan, playerIndex As Short, channels As AudioDjStudio.enumChannelMasks, firstParam As Single, secondParam As Single, thirdParam As Single, fourthParam As Single, fifthParam As Single, sixthParam As Single, lastParam As Integer) As AudioDjStudio.enumErrorCodes
		Return effects.AutoWahEnable(playerIndex, channels, firstParam, secondParam, thirdParam, fourthParam, fifthParam, sixthParam, lastParam)
	End Function

	Friend Shared Function Effects_AutoWahDisable(effects As AudioDjStudio.EffectsMan, playerIndex As Short) As AudioDjStudio.enumErrorCodes
		Return effects.AutoWahDisable(playerIndex)
	End Function

	Friend Shared Function Effects_PhaserEnable(effects As AudioDjStudio.EffectsMan, playerIndex As Short, channels As AudioDjStudio.enumChannelMasks, firstParam As Single, secondParam As Single, thirdParam As Single, fourthParam As Single, fifthParam As Single, sixthParam As Single, lastParam As Integer) As AudioDjStudio.enumErrorCodes
		Return effects.PhaserEnable(playerIndex, channels, firstParam, secondParam, thirdParam, fourthParam, fifthParam, sixthParam, lastParam)
	End Function

	Friend Shared Function Effects_PhaserDisable(effects As AudioDjStudio.EffectsMan, playerIndex As Short) As AudioDjStudio.enumErrorCodes
		Return effects.PhaserDisable(playerIndex)
	End Function

	''' <summary>
	''' The three Integer parameters are forwarded unchanged. Effects_VocalRemoverDisable takes only
	''' the player index.
	''' </summary>
	Friend Shared Function Effects_VocalRemoverEnable(effects As AudioDjStudio.EffectsMan, playerIndex As Short, firstParam As Integer, secondParam As Integer, thirdParam As Integer) As AudioDjStudio.enumErrorCodes
		Return effects.VocalRemoverEnable(playerIndex, firstParam, secondParam, thirdParam)
	End Function

	Friend Shared Function Effects_VocalRemoverDisable(effects As AudioDjStudio.EffectsMan, playerIndex As Short) As AudioDjStudio.enumErrorCodes
		Return effects.VocalRemoverDisable(playerIndex)
	End Function

	''' <summary>
	''' The direction comes from the library's sound directions enum and is applied to the given
	''' player index only.
	''' </summary>
	Friend Shared Function Effects_SoundDirectionSet(effects As AudioDjStudio.EffectsMan, playerIndex As Short, direction As AudioDjStudio.enumSoundDirections) As AudioDjStudio.enumErrorCodes
		Return effects.SoundDirectionSet(playerIndex, direction)
	End Function

End Class
