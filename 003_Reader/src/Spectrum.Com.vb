Imports MelraLia

Partial Public Class Spectrum
    ''' <summary>
    ''' Creates the component's main object by its ProgId, with a logger and a subject for it to fill.
    ''' </summary>
    Public Sub OpenReader()
        Watch = CreateObject("MelraLia.Class_Main")
        Logger = CreateObject("MelraLia.Class_DenverLogger")
        Subject = CreateObject("MelraLia.Class_Subject")
    End Sub

    ''' <summary>
    ''' Puts the subject's identity, age and gender from the WatchInfo on Subject for Configure.
    ''' </summary>
    Private Sub FillSubject(ByVal info As WatchInfo)
        Subject.Identity = info.SubjectID
        Subject.Age = info.Age
        Subject.Gender = info.Gender
    End Sub
End Class
