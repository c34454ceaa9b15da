' Stand-in for the audio system's web service: a plain replacement of the server that commands
' amplifiers and tuners, which can't be had here. See Program.vb.
'
' The contracts leave these codes as plain Integers; the values below are the stand-in's own.

''' <summary>NowPlayingMediaItem.Status.</summary>
Public Enum PlayStatus
    Stopped = 0
    Playing = 1
    Paused = 2
End Enum

''' <summary>SetQueueRepeatMode's RepeatMode: All starts the queue again after its last item.</summary>
Public Enum RepeatModes
    Off = 0
    One = 1
    All = 2
End Enum

''' <summary>The tuner's Band; the data file lists each band's range and stations by these names.</summary>
Public Enum TunerBands
    FM = 0
    AM = 1
End Enum

''' <summary>
''' What a filter or a search looks at: the name, or the attribute of that key. Used for the
''' filter and search types of both contracts and for SearchMediaCollectionByAttribute.
''' </summary>
Public Enum MediaAttribute
    Name = 0
    Artist = 1
    Album = 2
    Genre = 3
End Enum

''' <summary>PlayMediaCollectionOrItem's AddToQueue.</summary>
Public Enum QueueAction
    Replace = 0
    Append = 1
End Enum

''' <summary>MediaItem.Type.</summary>
Public Enum MediaTypes
    Song = 0
    Station = 1
End Enum

''' <summary>Artwork.Type.</summary>
Public Enum ImageTypes
    Png = 0
End Enum
