using System.Collections;
using System.Data.Entity;
using System.Reflection;
using System.Runtime.CompilerServices;
using MySql.Data.MySqlClient;

namespace IHDbLibrary
{
    /// <summary>
    /// Glue between the MySQL EF6 provider (MySql.Data 6.9) and MariaDB 10.6+: the server names its
    /// 3-byte UTF-8 character set "utf8mb3", which MySql.Data 6.9 knows only as "utf8". Registers
    /// "utf8mb3" as a second name of "utf8" in MySql.Data's internal character-set table.
    /// </summary>
    internal static class MySqlCharsetGlue
    {
        internal static void Register()
        {
            var map = typeof(MySqlConnection).Assembly.GetType("MySql.Data.MySqlClient.CharSetMap");
            if (map == null) return;
            RuntimeHelpers.RunClassConstructor(map.TypeHandle);
            var mapping = map.GetField("mapping", BindingFlags.Static | BindingFlags.NonPublic)?.GetValue(null) as IDictionary;
            if (mapping != null && mapping.Contains("utf8") && !mapping.Contains("utf8mb3"))
                mapping["utf8mb3"] = mapping["utf8"];
        }
    }

    /// <summary>
    /// Found by Entity Framework in DataContext's assembly and created before DataContext opens its
    /// first connection; runs the glue above.
    /// </summary>
    public class IHDbConfiguration : DbConfiguration
    {
        public IHDbConfiguration()
        {
            MySqlCharsetGlue.Register();
        }
    }
}
