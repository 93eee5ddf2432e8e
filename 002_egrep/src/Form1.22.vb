Imports e_grep.Gamereport
Imports e_grep.UpdateManager

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clear jersey numbers (Ctrl+N): every player of both teams loses his jersey number through the
    ''' roster update managers, as the roster load does for players missing from the file; a player
    ''' without a number no longer takes part until a number is entered again.
    ''' </summary>
    Private Sub ClearJerseyNumbersToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClearJerseyNumbersToolStripMenuItem.Click
        ClearJerseyNumbers(Session.Current.Data.Gamereport.playersHome, AddressOf Session.Current.RosterHomeUpdateManager.Update)
        ClearJerseyNumbers(Session.Current.Data.Gamereport.playersAway, AddressOf Session.Current.RosterAwayUpdateManager.Update)
    End Sub

    Private Shared Sub ClearJerseyNumbers(players As List(Of clsSinglePlayer), update As Action(Of clsSinglePlayer, RosterData))
        For Each player In players.ToList()
            update(player, New RosterData With {.playerJerseyNr = "", .isStartingPlayer = player.isStartingPlayer, .LineupLine = player.LineupLine,
                   .positionAsString = player.positionAsString, .captain = player.captain, .playerAlternativeJerseyNr = player.playerAlternativeJerseyNr,
                   .shotsOnGoal = player.shotsOnGoal, .faceoffOpp = player.faceoffOpp, .faceoffSuccess = player.faceoffSuccess, .gameLicenseID = player.gameLicenseID})
        Next
    End Sub

End Class
