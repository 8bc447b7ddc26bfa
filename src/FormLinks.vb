' Each window that Form1 opens finds the main window through one of these: CD for the Lucky Job
' pop-up (MoreFinding), CS for the Synonyms window, CTV for the training video and CTM for the
' Custom options dialog. Form1 sets the link before it opens the window.

Module CD
    Public From1 As Form1
End Module

Module CS
    Public From1 As Form1
End Module

Module CTV
    Public From1 As Form1
End Module

Module CTM
    Public From1 As Form1
End Module
