namespace e_grep
{
    /// <summary>
    /// Diese Settings sind nur für sehr spezielle Wartungszwecke da. Z.b. Konvertierung von Settingsdateien
    /// Der Code ist zudem nur dazu da um für Zukunftige Fragestellungen wiederverwendet zu werden. Grundsätzlich
    /// ist die EGREP-Applikation darauf getrimmt daß die Game-Settings bzw überhaupt die Settings nur am Server geändert werden können. 
    /// Also Windows-Apps etc nur zum Anzeigen sind und Änderungen nur im Python-Automation-Code passieren
    /// </summary>
    public class EGrepMaintenanceSettings
    {
        public bool SettingsFilesV2ConversionDone { get; set; }

        public EGrepMaintenanceSettings()
        {
            SettingsFilesV2ConversionDone = false;
        }

    }
}
