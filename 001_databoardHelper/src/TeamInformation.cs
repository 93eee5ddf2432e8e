/*
 * Describes a team by names, text, logo and jingle paths, an integer main colour and its group,
 * with a fresh random Guid per instance.
 */
using System;
namespace databoardHelper {
    public class TeamInformation {
        public Guid Guid { get; set; }
        public string Longname { get; set; }
        public string Shortname { get; set; }
        public string Information { get; set; }
        public string TeamlogoPath { get; set; }
        public string GoalJinglePath { get; set; }
        /// <summary>
        /// Null until assigned.
        /// </summary>
        public GroupInformation Group { get; set; }
        public int TeamMainColor { get; set; }
        public TeamInformation() {
            Guid = Guid.NewGuid();
        }
    }
}
