/*
 * Pairs a customer passphrase with lists of allowed leagues and parent leagues, all kept as plain
 * strings with no relationships.
 */
namespace IHDbLibrary
{
    using System;

    [Serializable]
    public class CustomerToLeagueAccessPermission
    {
        public int Id { get; set; }

        public string CustomerPassphrase { get; set; }

        public string AllowedLeagues { get; set; }

        public string AllowedParentLeagues { get; set; }
    }
}
