namespace e_grep
{
    /// <summary>
    /// Ergebnis des Uploadvorabchecks. Diese Datenstruktur entspricht ws6_response.get_object_for_game_uploadprecheck
    /// </summary>
    public class EgrepUploadPreCheckData
    {

        /// <summary>
        /// Gibt es das Game im LOS? (Ev. falscher Verband bzw Game-ID nicht paarend)
        /// </summary>
        public bool GameDoesExist { get; set; }

        /// <summary>
        /// Game-Status (z.b. WORK_IN_PROGRESS)
        /// </summary>
        public int Status { get; set; }

        /// <summary>
        /// Integer, wieviel Overtimes das Game hat. Laut Beschreibung in in LOSv6.8 Übersichtsliste durch Overtime-Templateobjekt nicht exakt versorgt? Falls <see cref="Status"/> bei > WORK_IN_PROGRESS ist soll es die Info auf die Konsistenz prüfen?
        /// </summary>
        public int NumberOfOvertimes { get; set; }

        /// <summary>
        /// Shootout-Schüsse des Spiels im LOS. Falls <see cref="Status"/> bei > WORK_IN_PROGRESS ist soll es die Info auf die Konsistenz prüfen?
        /// </summary>
        public int NumberOfShootoutShots { get; set; }

        /// <summary>
        /// Übermittelt die im LOS gültige Spielberechnungsvorschrift am entsprechenden Server, damit die Wertung lokal und am LOS gleiche Statuskorrektheitsprüfungen/buttons gezeigt werden können
        /// </summary>
        public int? GameUploadCalculationRulesetId { get; set; }

        /// <summary>
        /// Kommunikations-Parameter
        /// Schiedsrichtersignatur, falls im Server bereits vorhanden (sonst <see cref="string.Empty" />), dient auch als Flag ob für dieses Spiel die Signaturanforderung gleich bleibt oder erneut abgefragt werden muss
        /// </summary>
        public string RedSignature { get; set; }
        /// <summary>
        /// Kommunikations-Parameter
        /// Schiedsrichter-Attscout-Signatur, falls im Server bereits vorhanden (sonst <see cref="string.Empty"/>), dient auch als Flag ob für dieses Spiel die Signaturanforderung gleich bleibt oder erneut abgefragt werden muss
        /// </summary>
        public string BlueSignature { get; set; }

        /// <summary>
        /// Kommunikations-Parameter
        /// <see langword="true"/> wenn der Livecheck vor dem Hochladen eine SMS-Codeabfrage an den Schiedsrichter startet (sonst <see langword="false"/>), dient auch als Flag ob für dieses Spiel die Signaturanforderung erneut abgefragt werden muss
        /// </summary>
        public bool? SmsConfirmationEnabled { get; set; }

        /// <summary>
        /// Wird in GameDoesExist gemappt auf blank/NOT_EDITABLE, status
        /// </summary>
        public int ExtendedStatus { get; set; }
    }
}
