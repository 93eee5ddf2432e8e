/*
 * Drops pairs of offsetting penalties. Each regular home penalty, meaning one whose end equals its
 * start plus its default length, is paired with one regular away penalty that has the same clock
 * time and length class, and both are removed. Everything left, including penalties that are not
 * regular, is returned sorted by start.
 */
using e_grep.Gamereport;
using System.Collections.Generic;
using System.Linq;

namespace PowerplayAnalyzer
{
    public static class PenaltyCoincidentialDetector
    {
        public static List<Penalty> DetectCoincidentialPenalties(this IEnumerable<Penalty> penalties)
        {
            // Home penalties are handled by clock time, then later start first, then longer first;
            // shortened or extended penalties never take part in pairing.
            var homePenalties = penalties // Securing all regular home penalties
                .Where(p => p.AgainstHomeTeam && p.EndTime != p.StartTime && p.EndTime.Seconds == p.StartTime.Seconds + p.DefaultLength)
                .OrderBy(p => p.ClockTime.Seconds)
                .ThenByDescending(p => p.StartTime.Seconds)
                .ThenByDescending(p => p.EndTime - p.StartTime)
                .ToList();
            var awayPenalties = new HashSet<Penalty>(penalties // All regular away penalties as possible candidates
                .Where(p => !p.AgainstHomeTeam && p.EndTime != p.StartTime && p.EndTime.Seconds == p.StartTime.Seconds + p.DefaultLength)
                .ToList());

            var repo = new HashSet<Penalty>(penalties); // Area to remove penalties
            foreach (var pen in homePenalties)
            {
                // Find a matching away penalty
                var match = awayPenalties
                    .Where(p => p.ClockTime == pen.ClockTime && p.PenaltyLength == pen.PenaltyLength)
                    .OrderByDescending(p => p.StartTime.Seconds)
                    .ThenByDescending(p => p.EndTime - p.StartTime)
                    .FirstOrDefault();
                if (match != null)
                {
                    repo.Remove(match);
                    repo.Remove(pen);
                    // Taking the match out of the pool lets each away penalty cancel at most one
                    // home penalty.
                    awayPenalties.Remove(match);
                }
            }
            return repo.OrderBy(p => p.StartTime.Seconds).ToList();
        }
    }
}
