namespace e_grep
{
    /// <summary>
    /// Transportklasse für die verschiedenen nutzereinstellmöglichen Optionen (siehe im Settings_menu.vb%_ML1_menu bzw. UMSYS_24)
    /// </summary>
    public class EgrepUserOptions
    {
        public bool UsePenaltyWizard { get; set; }
        
        public int PenaltyWizardOptions { get; set; }
        
        public bool UseTimeWizard { get; set; }
        
        public bool AutoEntryOfGoalkeeperPlusMinus { get; set; }

        public bool AutoFillOfScorerAssistsPlusMinus { get; set; }
        
        public bool ShowPlusMinusColumns { get; set; }

        public bool ClockIsUpcount { get; set; }

        public bool ShowAgeGroupOnPrintout { get; set; }

        public bool ShowShortPenaltyNames { get; set; }

        // Berechnet Saves als ShotsAgainst-Penalties-Goals
        public bool AutoCalcGoalkeeperSaves { get; set; }
        
        // STRG + F4 für einfaches Speichern im Arbeitsverzeichnis
        public bool QuickSaveOnControlF4 { get; set; }

        // Autosave bei STRG+F4 oder im fixen (automatischen) Intervallen? 0 für automatik aus, > x im angegebenen Format für Speicherung
        public bool UseAutosave { get; set; }
        
        public bool ShowMainWindowMaximized { get; set; }

        public bool DisableLocalCommunicationPort { get; set; }

        // Spallercontainer für Anzeigedaten/Remarks 
        public int TeamSplitterDistance { get; set; }
        public int HomeSplitterDistance { get; set; }
        public int AwaySplitterDistance { get; set; }
    }
}
