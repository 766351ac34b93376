''' <summary>
''' Four implicitly numbered states from zero, so None is the default value.
''' </summary>
Friend Enum MouseStates

    None
    Over
    Down
    Mouve

End Enum
