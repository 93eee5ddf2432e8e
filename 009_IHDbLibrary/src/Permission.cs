/*
 * Grants a Permissions string to an account over an object named by ForeignKeyId and
 * ForeignKeyType, a pair that nothing here resolves or checks.
 */
using System;

namespace IHDbLibrary
{
    [Serializable]
    public partial class Permission
    {
        public int Id { get; set; }
        public Nullable<int> AccountId { get; set; }
        public Nullable<int> ForeignKeyId { get; set; }
        public string ForeignKeyType { get; set; }
        public string Permissions { get; set; }
    
        public virtual Account Account { get; set; }
    }
}
