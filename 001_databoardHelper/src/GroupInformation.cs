/*
 * Describes a group by its long name and gives each new instance a fresh random Guid.
 */
using System;
namespace databoardHelper {
    public class GroupInformation {
        public Guid Guid { get; set; }
        public string Longname { get; set; }
        public GroupInformation() {
            Guid = Guid.NewGuid();
        }
    }
}
