/*
 * Turns goalkeeper change events into consecutive time spans, each naming the goalkeeper in net.
 * CalculateSituations starts with one span from 0 to the end time with no jersey and lets every
 * event split each span through GoalkeeperSituation.Split. It then merges neighbouring spans that
 * have the same jersey number. An event only changes the span containing its time, so list order
 * matters only for events at the same time, where the later one wins.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using e_grep.Gamereport;

namespace GoalKeeperCalculator
{
    public class GoalkeeperCalculator
    {
        public List<GoalkeeperSituation> CalculateSituations(List<GoalkeeperChangeEvent> events, GameTime endTime)
        {
            var situations = new List<GoalkeeperSituation>() { new GoalkeeperSituation(0, endTime) };
            foreach (var ev in events)
            {
                // For example, with end 3600, a change to '30' at 0 relabels the whole span, and a
                // change to '1' at 600 then gives 0–600 '30' and 600–3600 '1'.
                situations = situations.SelectMany(s => s.Split(ev)).ToList();
            }
            // Whenever a span has the same jersey as the last kept span, that last span is
            // replaced by one running from its own start to this span's end; two null jerseys also
            // merge.
            situations = situations.Aggregate(new List<GoalkeeperSituation>(), (list, situation) =>
            {
                if (!list.Any() || list.Last().JerseyNumber != situation.JerseyNumber)
                {
                    var newList = new List<GoalkeeperSituation>(list);
                    newList.Add(situation);
                    return newList;
                }
                else
                {
                    var newList = new List<GoalkeeperSituation>(list.Take(list.Count - 1));
                    newList.Add(new GoalkeeperSituation(list.Last().StartTime, situation.EndTime, situation.JerseyNumber));
                    return newList;
                }
            }).ToList();

            return situations;
        }
    }

    public class GoalkeeperChangeEvent
    {
        public GameTime GameTime { get; private set; }
        public string JerseyNumber { get; private set; }

        public GoalkeeperChangeEvent(GameTime gameTime, string jerseyNumber)
        {
            GameTime = gameTime;
            JerseyNumber = jerseyNumber;
        }
    }

    public class GoalkeeperSituation
    {
        public GameTime StartTime { get; private set; }
        public GameTime EndTime { get; private set; }
        public string JerseyNumber { get; private set; }

        public int Duration => EndTime - StartTime;

        /// <summary>
        /// A null jersey marks a span that no change event has labelled yet.
        /// </summary>
        public GoalkeeperSituation(GameTime startTime, GameTime endTime, string jerseyNumber = null)
        {
            StartTime = startTime;
            EndTime = endTime;
            JerseyNumber = jerseyNumber;
        }

        /// <summary>
        /// An event before the span, or at or after its end, leaves the span unchanged. An event at
        /// its exact start relabels it without splitting. Any other event cuts the span at the
        /// event time.
        /// </summary>
        public IEnumerable<GoalkeeperSituation> Split(GoalkeeperChangeEvent change)
        {
            if (change.GameTime < StartTime)
            {
                yield return this;
            }
            else if (change.GameTime >= EndTime)
            {
                yield return this;
            }
            else if (change.GameTime == StartTime)
            {
                yield return new GoalkeeperSituation(StartTime, EndTime, change.JerseyNumber);
            }
            else
            {
                yield return new GoalkeeperSituation(StartTime, change.GameTime, JerseyNumber);
                yield return new GoalkeeperSituation(change.GameTime, EndTime, change.JerseyNumber);
            }
        }
    }
}
