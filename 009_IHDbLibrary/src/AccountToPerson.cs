/*
 * Links an account to a person under its own Id; both keys are nullable, so a row may name only
 * one side.
 */
namespace IHDbLibrary
{
    using System;

    [Serializable]
    public class AccountToPerson
    {
        public int Id { get; set; }

        public Nullable<int> AccountId { get; set; }

        public Nullable<int> PersonId { get; set; }

        public virtual Account Account { get; set; }

        public virtual Person Person { get; set; }
    }
}
