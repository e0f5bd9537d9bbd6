' Stand-in for the wyDay.Controls library, which can't be had here. AutomaticUpdater is the control the main
' window carries for program updates. No update service can be reached, so it never looks for or downloads
' anything: it offers an update only when a caller asks it to (OfferUpdate), raising BeforeDownloading first.

Namespace Global.wyDay.Controls

    ''' <summary>Arguments of AutomaticUpdater.BeforeDownloading; setting Cancel stops the update.</summary>
    Public Class BeforeArgs
        Inherits EventArgs

        Public Property Cancel As Boolean
    End Class

    ''' <summary>
    ''' The updater control. It draws nothing and never downloads. OfferUpdate raises BeforeDownloading and
    ''' reports whether the update would go ahead; BeforeArgs.Cancel or a call to Cancel() stops it.
    ''' </summary>
    Public Class AutomaticUpdater
        Inherits Control

        Private pending As Boolean

        ''' <summary>Raised before an update would be downloaded.</summary>
        Public Event BeforeDownloading(ByVal sender As Object, ByVal e As BeforeArgs)

        ''' <summary>
        ''' Offers an update: raises BeforeDownloading and returns True when the update is still pending
        ''' afterwards (nothing is downloaded either way), False when it was cancelled.
        ''' </summary>
        Public Function OfferUpdate() As Boolean
            Dim e As New BeforeArgs
            pending = True
            RaiseEvent BeforeDownloading(Me, e)
            If e.Cancel Then pending = False
            Return pending
        End Function

        ''' <summary>Stops the pending update, if any.</summary>
        Public Sub Cancel()
            pending = False
        End Sub

    End Class

End Namespace
