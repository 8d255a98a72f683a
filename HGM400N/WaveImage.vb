' Declares the public WaveImage class, which defines no members.
Imports NorleNix.CommClass
Imports NorleNix

Public Class WaveImage

End Class
