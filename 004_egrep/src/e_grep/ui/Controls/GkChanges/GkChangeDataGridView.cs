/*
 * A DataGridView subclass with no added members; its empty constructor only runs the base one.
 */
using System.Windows.Forms;

namespace e_grep.ui.Controls.GkChanges {
    public class GkChangeDataGridView : DataGridView {

        public GkChangeDataGridView() {
        }
    }
}
