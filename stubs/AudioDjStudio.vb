' Placeholder, filled by the stand-ins.
Namespace AudioDjStudio
End Namespace
