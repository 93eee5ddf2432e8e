namespace e_grep
{
    /// <summary>
    /// Repräsentiert eine Tabellenspalteneinstellung. Kann in einer XML-abgelegt und gelesen werden
    /// </summary>
    public class EgrepTableColumnSetting
    {
        public string Name { get; set; }
        public string Code { get; set; }
        public bool Visible { get; set; }
        public bool Readonly { get; set; }
    }
}
