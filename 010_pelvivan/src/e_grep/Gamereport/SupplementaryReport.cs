/*
 * Data types for supplementary reports: a base report with its affected persons, an extended form
 * adding identifiers, signing details, a hidden flag and a JSON string, and the affected person
 * with a one-line display text.
 */
using System;
using System.Collections.Generic;

namespace e_grep.Gamereport
{
    public class SupplementaryReport
    {
        public string Category { get; set; }
        public List<e_grep.Gamereport.AffectedPerson> AffectedPersons { get; set; }
        public string Reason { get; set; }
        public string ReportName { get; set; }
    }

    public class ExtendedSupplementaryReport : SupplementaryReport
    {
        public Guid LocalGuid { get; set; }
        public Guid Guid { get; set; }
        public DateTime SignedDate { get; set; }
        public string SignedBy { get; set; }
        public bool IsHidden { get; set; }
        public string JsonString { get; set; }

        /// <summary>
        /// Signed state comes only from Guid, so setting SignedBy or SignedDate alone leaves
        /// IsSigned false.
        /// </summary>
        public bool IsSigned
        {
            get
            {
                return this.Guid != Guid.Empty;
            }
        }
    }

    public class AffectedPerson
    {
        public string Lastname { get; set; }
        public string Firstname { get; set; }
        public string Middlename { get; set; }
        public DateTime Birthdate { get; set; }
        public string LicenseNumber { get; set; }
        public bool IsHomeTeam { get; set; }
        public Guid Guid { get; set; }

        public AffectedPerson()
        {
            Guid = new Guid();
        }

        public string DisplayString
        {
            // Lastname must be non-null because ToUpper is called on it. The dots in the date
            // format are literal, so a birthdate of 5 March 2001 prints as 05.03.2001 in any
            // culture.
            get { return string.Format("{0} {1} [{2}] [{3}] {4}", Lastname.ToUpper(), Firstname, Birthdate.ToString("dd.MM.yyyy"), LicenseNumber, IsHomeTeam?"HEIM":"AUSW"); }
        }
    }
}
