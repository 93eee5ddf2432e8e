/*
 * Three named ranks that default to the values 0, 1 and 2 in declaration order.
 */
using System.Windows.Forms;

namespace e_grep.ui {
    public enum GoalKeeperHierarchy {
        PRIMARY,
        SECONDARY,
        EMERGENCY
    }
}
