namespace Vererbung
{
    /// <summary>
    /// Plain public fields, no constructor; strings start null until assigned.
    /// </summary>
    class Kontakt
    {
        public string Nachname;
        public string Vorname;
        /// <summary>
        /// Postal code kept as string, so leading zeros survive.
        /// </summary>
        public string Plz;
        public string Ort;

    }
}
