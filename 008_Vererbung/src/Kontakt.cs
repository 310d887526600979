namespace Vererbung
{
    /// <summary>
    /// Public auto-properties, no constructor; ID starts at 0 and strings start null until assigned.
    /// </summary>
    public class Kontakt
    {
        public int ID { get; set; }
        public string Nachname { get; set; }
        public string Vorname { get; set; }
        /// <summary>
        /// Postal code kept as string, so leading zeros survive.
        /// </summary>
        public string Plz { get; set; }
        public string Ort { get; set; }

    }
}
