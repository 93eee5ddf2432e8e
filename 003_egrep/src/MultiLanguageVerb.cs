/*
 * Plain record of one translated text: its language code, the key it belongs to and the text.
 */
namespace e_grep
{
    public class MultiLanguageVerb
    {
        public MultiLanguageVerb() { }

        public string LanguageCode { get; set; }           // de, en, it, nl
        public string KeyName { get; set; }                // StartEgrep::disconnect_from_server::warning_title
        public string Text { get; set; }                   // Achtung
    }
}
