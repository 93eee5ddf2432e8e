/*
 * Holds a username and Passwort string for one required account id, with the Account reference
 * alongside.
 */
using System;

namespace IHDbLibrary
{
    [Serializable]
    public partial class Login
    {
        public int Id { get; set; }
        public int AccountId { get; set; }
        public string Username { get; set; }
        public string Passwort { get; set; }
    
        public virtual Account Account { get; set; }
    }
}
