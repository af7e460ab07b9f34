''' <summary>
''' Mono ends a modal loop only on Close: a dialog that disposes itself inside its own ShowDialog (a refused sign-in,
''' a failed page) hangs the loop or ends the program. The forms that do so call Kapatildi first in Dispose: while the
''' dialog is shown modally it is closed instead, and disposed once ShowDialog has let its window go.
''' </summary>
Module DiyalogKapanisi
    Private ReadOnly kapatilanlar As New HashSet(Of Form)

    Function Kapatildi(ByVal f As Form, ByVal disposing As Boolean) As Boolean
        If Not disposing OrElse Not f.Modal OrElse Not f.IsHandleCreated Then Return False
        If kapatilanlar.Add(f) Then
            Dim birak As EventHandler = Nothing
            birak = Sub()
                        RemoveHandler f.HandleDestroyed, birak
                        kapatilanlar.Remove(f)
                        f.Dispose()
                    End Sub
            AddHandler f.HandleDestroyed, birak
            f.Close()
        End If
        Return True
    End Function
End Module
