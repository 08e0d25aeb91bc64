' The beta notice, shown at the start while My.Settings.betaversion is True
Public Class betaform

End Class
