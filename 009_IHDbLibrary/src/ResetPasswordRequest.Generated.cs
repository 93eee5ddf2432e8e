/*
 * Holds one password-reset request: an e-mail address, an optional expiry time, a status code and
 * an optional token.
 */
using System;

namespace IHDbLibrary
{
    [Serializable]
    public partial class ResetPasswordRequest 
    {
        public int Id { get; set; }

        public string EMail { get; set; } 

        public DateTime? RequestValidUntil { get; set; } 

        public int? Status { get; set; } 

        public Guid? ValidityToken { get; set; } 

    }
}
