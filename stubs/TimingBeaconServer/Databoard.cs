// Part of the timing-beacon stand-in (stubs/TimingBeaconServer): the databoard it runs. An up-counting period clock,
// two penalty clocks per team counting down while the game clock runs, and the 70-character packet that e_grep's
// Form1.Log parses. Packet layout (character offsets, all digits unless said):
//   0-3   MMSS elapsed in the period         4     R running / S stopped   5-8   period length MMSS   9  '/'
//   10    period code (1, 2, 3; 8 overtime; 9 second overtime / shootout)
//   11-14 home penalty 1 MMSS  15-18 home penalty 2  19-22 away penalty 1  23-26 away penalty 2
//   27-28 users logged in      29-32 time left of the power play MMSS     33-36 time left in the period MMSS
//   37-50 server time yyyyMMddHHmmss          51-57 game time in seconds (all periods)
//   58-59 strength: home skaters, away skaters (5 less one per running penalty, at least 3)   60-69 packet number
using System;
using System.Diagnostics;
using System.Linq;

namespace TimingBeaconServer
{
    public class Databoard
    {
        public const int PacketLength = 70;

        private readonly int periodLengthMs;
        private readonly int overtimeLengthMs;
        private readonly Stopwatch watch = Stopwatch.StartNew();
        private long lastTick;
        private long packetNr;

        public Databoard(int periodMinutes, int overtimeMinutes)
        {
            periodLengthMs = periodMinutes * 60000;
            overtimeLengthMs = overtimeMinutes * 60000;
            Period = 1;
        }

        public bool Running { get; private set; }
        public int Period { get; private set; }
        public long ElapsedMs { get; private set; }

        /// <summary>Remaining milliseconds of the penalties H1, H2, G1, G2; 0 is an empty slot.</summary>
        public readonly long[] Penalties = new long[4];

        public int PeriodLengthMs => Period >= 8 ? overtimeLengthMs : periodLengthMs;

        /// <summary>Moves the clocks on by the time that passed since the last tick; the period clock stops at its end.</summary>
        public void Tick()
        {
            long now = watch.ElapsedMilliseconds;
            long delta = now - lastTick;
            lastTick = now;
            if (!Running) return;

            delta = Math.Min(delta, PeriodLengthMs - ElapsedMs);
            ElapsedMs += delta;
            for (int i = 0; i < Penalties.Length; i++)
                Penalties[i] = Math.Max(0, Penalties[i] - delta);
            if (ElapsedMs >= PeriodLengthMs) Running = false;
        }

        public void StartStop()
        {
            Tick();
            Running = !Running && ElapsedMs < PeriodLengthMs;
        }

        /// <summary>A new period starts stopped at 00:00; the penalties carry over.</summary>
        public void SetPeriod(int period)
        {
            Tick();
            Period = period;
            ElapsedMs = 0;
            Running = false;
        }

        public void CorrectTime(long ms)
        {
            Tick();
            ElapsedMs = Math.Max(0, Math.Min(PeriodLengthMs, ElapsedMs + ms));
        }

        public void SetPenalty(int slot, int minutes, int seconds)
        {
            Tick();
            Penalties[slot] = (minutes * 60 + seconds) * 1000L;
        }

        private static int Skaters(long a, long b) => 5 - (a > 0 ? 1 : 0) - (b > 0 ? 1 : 0);

        public string Strength => $"{Skaters(Penalties[0], Penalties[1])}{Skaters(Penalties[2], Penalties[3])}";

        /// <summary>The time until the next change of strength: the shortest running penalty of the short-handed side.</summary>
        private long PowerplayMs()
        {
            int home = Skaters(Penalties[0], Penalties[1]), away = Skaters(Penalties[2], Penalties[3]);
            var running = home < away ? Penalties.Take(2) : away < home ? Penalties.Skip(2) : Penalties;
            return running.Where(p => p > 0).DefaultIfEmpty(0).Min();
        }

        // Penalties show the seconds started (1:59.4 left shows 0200), the game clock the seconds passed.
        private static string MMSS(long ms, bool roundUp)
        {
            long s = roundUp ? (ms + 999) / 1000 : ms / 1000;
            return $"{Math.Min(s / 60, 99):00}{s % 60:00}";
        }

        private int GameSecondsBefore(int period)
        {
            int regular = Math.Min(period - 1, 3) * periodLengthMs / 1000;
            return period >= 9 ? regular + overtimeLengthMs / 1000 : regular;
        }

        public string Packet(int users)
        {
            Tick();
            string packet =
                MMSS(ElapsedMs, false) + (Running ? "R" : "S") + MMSS(PeriodLengthMs, false) + "/" + Period % 10 +
                string.Concat(Penalties.Select(p => MMSS(p, true))) +
                $"{Math.Min(users, 99):00}" + MMSS(PowerplayMs(), true) + MMSS(PeriodLengthMs - ElapsedMs, true) +
                DateTime.Now.ToString("yyyyMMddHHmmss") + $"{GameSecondsBefore(Period) + ElapsedMs / 1000:0000000}" +
                Strength + $"{++packetNr % 10000000000:0000000000}";
            if (packet.Length != PacketLength)
                throw new InvalidOperationException("packet length " + packet.Length);
            return packet;
        }
    }
}
