Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager(DJMusicMixer.Module1.bh(Of String)(2776180027UI), GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property About() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bg(Of String)(291967989UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property About_Logo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bk(Of String)(2043002043UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property activate() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bk(Of String)(930857799UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property activated() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bj(Of String)(1130488853UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property airplay() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bj(Of String)(4139029553UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property airplay_active() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bk(Of String)(3173584529UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AppIcon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bg(Of String)(1243088803UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property audio_format() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bi(Of String)(2868593346UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property automix_loop_off() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bj(Of String)(404148588UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property automix_loop_on() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bg(Of String)(971339999UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property automix_shuffle() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bg(Of String)(3050886446UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property comment_add() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bh(Of String)(2648789226UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property comment_back() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bj(Of String)(299219183UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property comment_edit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bh(Of String)(35096546UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property comment_next() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bh(Of String)(2669620910UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property comment_remove() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bg(Of String)(1867220257UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property crossfade_left() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bi(Of String)(1577191594UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property crossfade_right() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bh(Of String)(1551679512UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property cue_point() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bg(Of String)(2288653602UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property cue_point_select() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bh(Of String)(2940871677UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property delete_sampler_edit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bj(Of String)(1606281707UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property file_playing_blue() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bk(Of String)(857168336UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property file_playing_red() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bk(Of String)(377901054UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Playlist auto mix.
        '''</summary>
        Friend ReadOnly Property FrmMain_Button_AutoMixPlaylist_Click_Playlist_AutoMix_Playlist_AutoMix() As String
            Get
                Return ResourceManager.GetString("FrmMain_Button_AutoMixPlaylist_Click_Playlist_AutoMix_Playlist_AutoMix", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to No loop start exit.
        '''</summary>
        Friend ReadOnly Property FrmMain_Players_Init_NoLoopStprtExit() As String
            Get
                Return ResourceManager.GetString("FrmMain_Players_Init_NoLoopStprtExit", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Play list view open.
        '''</summary>
        Friend ReadOnly Property FrmMain_PlayListView_Open_PlayListView_Open() As String
            Get
                Return ResourceManager.GetString("FrmMain_PlayListView_Open_PlayListView_Open", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Play list view setup.
        '''</summary>
        Friend ReadOnly Property FrmMain_PlayListView_Setup_PlayListView_Setup() As String
            Get
                Return ResourceManager.GetString("FrmMain_PlayListView_Setup_PlayListView_Setup", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Play list view setup column menu.
        '''</summary>
        Friend ReadOnly Property FrmMain_PlayListView_SetupColumnMenu_PlayListView_SetupColumnMenu() As String
            Get
                Return ResourceManager.GetString("FrmMain_PlayListView_SetupColumnMenu_PlayListView_SetupColumnMenu", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property knob_player1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bj(Of String)(631143796UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property knob_player2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bh(Of String)(737927211UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property load_deck_a() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bi(Of String)(3743640518UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property load_deck_b() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bg(Of String)(2859771488UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property menu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bh(Of String)(3947891439UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property messagebox_asterisk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bj(Of String)(4241625938UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property messagebox_close() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bj(Of String)(3162725132UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property messagebox_exclamation() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bg(Of String)(3145330431UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property messagebox_information() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bj(Of String)(1004923520UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property messagebox_nosound() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bi(Of String)(4123607157UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property messagebox_question() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bk(Of String)(2430141620UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property no_input_device() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bj(Of String)(3287123955UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property pad_color_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bk(Of String)(3935529185UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property pad_color_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bg(Of String)(3131520292UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property pad_color_3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bj(Of String)(3598412640UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property pad_color_4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bk(Of String)(752706133UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property pad_color_5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bg(Of String)(2912785056UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property pad_color_6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bi(Of String)(2109100814UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property pitch_lock_off() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bj(Of String)(3557140784UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property pitch_lock_on() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bi(Of String)(1348947163UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property pitch_range() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bk(Of String)(3265775739UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property play_sampler_edit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bi(Of String)(2337124872UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property player_a() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bk(Of String)(1674364213UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property player_b() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bg(Of String)(2898974917UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property player_pause() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bg(Of String)(3592157066UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property player_play() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bi(Of String)(3211290552UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property playlist_add() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bj(Of String)(1212449310UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property playlist_automix() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bg(Of String)(3320408262UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property playlist_columnview() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bg(Of String)(3877716009UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property playlist_headphone() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bi(Of String)(968760151UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property playlist_listview() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bj(Of String)(1918153647UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property playlist_play() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bi(Of String)(3135209075UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property playlist_playlist_open() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bk(Of String)(1655925971UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property playlist_remove() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bk(Of String)(937025048UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property playlist_removeall() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bj(Of String)(3308343138UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property playlist_save() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bj(Of String)(2229442332UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property playlist_stop() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bj(Of String)(3868429469UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property progress_player1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bh(Of String)(18627381UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property progress_player2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bg(Of String)(4041210689UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property record_folder() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bg(Of String)(1825789840UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property record_pause() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bk(Of String)(3812628740UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property record_rec() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bi(Of String)(170455575UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property record_stop() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bg(Of String)(3633587483UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sampler_hold() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bh(Of String)(1842781052UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sampler_loop() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bg(Of String)(642123651UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sampler_output() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bh(Of String)(2816862484UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sampler_play() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bh(Of String)(1571530285UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property setting() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bk(Of String)(820228347UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property settings_general() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bi(Of String)(1119600867UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property settings_headset() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bi(Of String)(1651730460UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property settings_recording() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bi(Of String)(3932191413UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property settings_speaker() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bj(Of String)(236144889UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property social_facebook() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bg(Of String)(2014677810UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property social_twitter() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bh(Of String)(326198086UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Splash() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bj(Of String)(4199187572UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property stop_sampler_edit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bh(Of String)(1300279518UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tab_playlist() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bi(Of String)(283365739UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tab_sampler() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bg(Of String)(3578346927UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tag_cover_extract() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bh(Of String)(3680022280UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tag_editor() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bk(Of String)(1041423746UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tag_next_file() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bi(Of String)(2259721157UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tag_previous_file() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bg(Of String)(2477541572UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tools() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bj(Of String)(3929753998UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property training1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bg(Of String)(1512610619UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property transparent_background() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bk(Of String)(2325615912UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property video_fade_link_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bh(Of String)(2866269979UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property video_fade_link_active() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bg(Of String)(2599605835UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property video_format() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bh(Of String)(2578550047UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property video_thumbnail() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bg(Of String)(248310584UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property vol_circle() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(DJMusicMixer.Module1.bk(Of String)(3591369836UI), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
    
    '''<summary>
    '''  The two images of the sampler editor, read through the Resources module's ResourceManager.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Class GlobalImage
        
        Friend Shared ReadOnly Property Button_Play_Large_Stop() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Button_Play_Large_Stop", Culture), System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Button_Sampler_Video_Large_Black() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Button_Sampler_Video_Large_Black", Culture), System.Drawing.Bitmap)
            End Get
        End Property
    End Class
End Namespace

'''<summary>
'''  Gives an image as text (its PNG bytes in Base64), so that it fits in a sampler button's tag.
'''</summary>
Friend Module GlobalImageExtensions
    <Global.System.Runtime.CompilerServices.Extension()>  _
    Friend Function FromImageToString(ByVal image As System.Drawing.Image) As String
        Using stream As New Global.System.IO.MemoryStream()
            image.Save(stream, Global.System.Drawing.Imaging.ImageFormat.Png)
            Return Convert.ToBase64String(stream.ToArray())
        End Using
    End Function
End Module
