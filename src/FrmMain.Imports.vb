Option Explicit On



Imports AudioDjStudio 'DAP  Version 8.3.0.0
Imports AudioSoundEditor
Imports AudioSoundRecorder


Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form


End Class
