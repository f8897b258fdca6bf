' Names the two display states a form can be in.
Namespace Teachlendar
Friend Enum FormCollapsedState
    Collapsed
    Extended
End Enum
End Namespace
