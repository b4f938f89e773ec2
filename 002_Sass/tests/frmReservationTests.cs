/*
 * Checks the reservation form with xUnit: it opens with ten rows of thirty-four empty slot
 * buttons, one row per table from top to bottom; clearAllButtons restores the cleared look after
 * the buttons were changed; and getTableName falls back to the table number.
 */
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using Sass.DTO.ElroDex;
using Xunit;

namespace Sass.Tests
{
    public class frmReservationTests
    {
        /// <summary>
        /// The cleared slot colour as an ARGB int, so the check compares only the colour value and
        /// not how the Color was made.
        /// </summary>
        static readonly int Cleared = Color.FromArgb(64, 64, 64).ToArgb();

        static void AssertCleared(frmReservation form)
        {
            Assert.All(form.Controls.OfType<Button>(), button =>
            {
                Assert.Equal(Cleared, button.BackColor.ToArgb());
                Assert.Equal("", button.Text);
                Assert.Equal(25, button.Width);
            });
        }

        [Fact]
        public void OpensWithOneRowOfThirtyFourSlotsForEachOfTenTables()
        {
            using (var form = new frmReservation())
            {
                form.Show();
                Assert.Equal(340, form.Controls.OfType<Button>().Count());
                // Expected name suffixes from left to right: "00", then "0" to "32", which gives
                // 34 slots per table and 340 buttons for ten tables.
                string[] slots = new[] { "00" }.Concat(Enumerable.Range(0, 33).Select(slot => slot.ToString())).ToArray();
                int previousTop = -1;
                for (int table = 1; table <= 10; table++)
                {
                    Button[] row = form.Controls.OfType<Button>().Where(b => b.Name.StartsWith("btn_" + table + "_")).OrderBy(b => b.Left).ToArray();
                    Assert.Equal(slots.Select(slot => "btn_" + table + "_" + slot), row.Select(b => b.Name));
                    // All buttons of one row share a single Top, and each row lies below the one
                    // before; -1 lets the first row start at any Top.
                    Assert.Single(row.Select(b => b.Top).Distinct());
                    Assert.True(row[0].Top > previousTop);
                    previousTop = row[0].Top;
                }
                AssertCleared(form);
            }
        }

        [Fact]
        public void ClearAllButtonsPutsEverySlotBackInTheClearedLook()
        {
            using (var form = new frmReservation())
            {
                foreach (Button button in form.Controls.OfType<Button>())
                {
                    button.BackColor = Color.Red;
                    button.Text = "Booked";
                    button.Width = 60;
                }
                form.clearAllButtons();
                AssertCleared(form);
            }
        }

        [Fact]
        public void GetTableNameGivesTheConfiguredNameElseTheNumber()
        {
            // tableNames is static and shared, so it is cleared before it is filled, and the two
            // names stay in it after the test.
            Common.Constants.tableNames.Clear();
            Common.Constants.tableNames.Add(new tableNamesDTO { tableNameProperty = "Window" });
            Common.Constants.tableNames.Add(new tableNamesDTO { tableNameProperty = "Patio" });

            Assert.Equal("Window", frmReservation.getTableName(1));
            Assert.Equal("Patio", frmReservation.getTableName(2));
            // Numbers with no configured name, here 0, 3 and -1, come back as their own decimal
            // text.
            Assert.Equal("0", frmReservation.getTableName(0));
            Assert.Equal("3", frmReservation.getTableName(3));
            Assert.Equal("-1", frmReservation.getTableName(-1));
        }
    }
}
