/*
 * Drives the Tarot window through its menus, picture boxes and dialogs as a user would, and checks
 * the spread state held in the static Tarot.SelectedCards and Tarot.isCardSelected. Each test gets
 * a newly shown window that has been reset through its Reset menu item. WithDialogs answers modal
 * dialogs from a timer, and FillSlot combines it with Pick to fill one slot through ViewForm.
 * PassingSpread builds a spread that Check accepts, which the Check tests then alter. The last two
 * tests call EncryptClass and CheckClass directly.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Security.Cryptography;
using System.Text;
using System.Windows.Forms;
using Xunit;

namespace Tarot.Tests
{
    public class TarotTests : IDisposable
    {
        // Copies of Check_Click's key and table, used only to order a passing spread.
        private static readonly byte[] Key = Encoding.UTF8.GetBytes("M0R3TH@NTarot");
        private static readonly byte[] Table = {30, 9, 82, 91, 227, 174, 14, 17, 215, 180, 90, 100, 235, 23, 43, 128, 17, 51, 26, 107, 217, 129, 213, 221, 101, 243, 234, 140, 17, 240, 197, 118, 78, 226, 157, 128, 179, 209, 91, 68, 201, 108, 9, 139, 34, 95, 126, 144, 50, 119, 139, 179, 153, 116, 4, 251, 56, 129, 170, 99, 37, 22, 66, 85, 90, 140, 100, 97, 186, 57, 247, 144, 242, 221, 155, 39, 78, 29, 146, 211, 174, 128, 180, 180, 254, 127, 130, 108, 50, 7, 30, 193, 63, 225, 188, 101, 226, 22, 175, 15, 186, 199, 191, 207, 12, 194, 160, 183, 31, 81, 153, 176, 167, 165, 140, 22, 218, 141, 236, 227, 113, 255, 70, 191, 103, 220, 146, 186, 50, 0, 157, 252, 158, 247, 167, 205, 185, 148, 71, 67, 206, 44, 201, 239, 98, 206, 242, 12, 115, 6, 237, 54, 58, 180, 130, 137, 58, 205, 32, 54, 135, 112, 194, 128, 219, 198, 49, 149, 69, 42, 251, 97, 139, 162, 156, 108, 34, 45, 114, 104, 165, 32, 30, 139, 52, 93, 57, 72, 113, 248, 28, 0, 145, 125, 51, 212, 149, 232, 171, 82, 146, 91, 219, 111, 192, 38, 11, 84, 254, 198, 138, 49, 177, 235, 233, 224, 212, 203, 105, 254, 239, 87, 12, 66, 230, 53, 251, 47, 44, 78, 246, 112, 136, 7 };

        private readonly Tarot tarot = new Tarot();

        public TarotTests()
        {
            tarot.Show();
            // SelectedCards and isCardSelected are static and shared by every window and test, so
            // each test starts from a reset spread.
            Menu(tarot, "Reset").PerformClick();
        }

        public void Dispose()
        {
            tarot.Dispose();
        }

        private static ToolStripMenuItem Menu(Form window, string name)
        {
            // Items are looked up by Name, so the menu items must be named "Reset", "View", "Help"
            // and "Check".
            return (ToolStripMenuItem)window.MainMenuStrip.Items[name];
        }

        private static T Find<T>(Control parent, string name) where T : Control
        {
            // Searches nested controls too. If nothing has that name, the [0] throws.
            return (T)parent.Controls.Find(name, true)[0];
        }

        // Raises Click on a picture box, as the mouse does.
        private static void Click(Control control)
        {
            // OnClick is protected, and PictureBox has no PerformClick, so reflection raises the
            // event directly.
            typeof(Control).GetMethod("OnClick", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(control, new object[] { EventArgs.Empty });
        }

        // Runs click; each modal dialog that opens meanwhile is handed to answer, from a timer
        // while ShowDialog runs, then closed. Returns each dialog's caption and message.
        private static List<string> WithDialogs(Action click, Action<Form> answer = null)
        {
            var seen = new List<string>();
            // This Windows Forms timer ticks through the message loop that ShowDialog runs, so the
            // handler still runs while click() is blocked. Disposing it after click returns stops
            // it.
            using (var timer = new Timer { Interval = 20 })
            {
                timer.Tick += (s, e) =>
                {
                    var dialog = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f.Modal && f.Visible);
                    if (dialog == null) return;
                    // The message is read from a private field called msgbox_text when the
                    // dialog's type has one. For other forms, the null-conditional yields null,
                    // and the entry ends with ": ".
                    var message = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic | BindingFlags.Instance);
                    seen.Add(dialog.Text + ": " + message?.GetValue(dialog));
                    answer?.Invoke(dialog);
                    // The answer may already have closed the dialog (pick_Click does). Closing a
                    // modal form makes its ShowDialog return, which lets click() finish.
                    if (dialog.Visible) dialog.Close();
                };
                timer.Start();
                click();
            }
            // A dialog that opens and closes between two ticks goes unrecorded, so an empty list
            // means no modal form was visible at any tick.
            return seen;
        }

        // Selects code in ViewForm's list and clicks its pick button.
        private static void Pick(Form view, string code)
        {
            var list = Find<ListBox>(view, "cardList");
            // Matching on code + " " keeps "10" from matching "101". Setting SelectedIndex raises
            // SelectedIndexChanged, which enables or disables pick before it is clicked.
            list.SelectedIndex = list.Items.Cast<string>().ToList().FindIndex(item => item.StartsWith(code + " "));
            Find<Button>(view, "pick").PerformClick();
        }

        private void FillSlot(string slot, string code)
        {
            // Clicking the named picture box opens ViewForm modally, and the answer picks the
            // card.
            WithDialogs(() => Click(Find<PictureBox>(tarot, slot)), view => Pick(view, code));
        }

        // Sixteen cards, none reserved and no two with the same triple, in the order that passes.
        private static string[] PassingSpread()
        {
            // XORs the table with the key, then reads three bytes per card, in deck order, as that
            // card's triple.
            var result = new EncryptClass(Key).Encrypt(Table);
            // The index i counts every non-empty key before the reserved filter, so each card
            // keeps its own triple. Keeping one card per triple avoids ties, since CheckClass
            // rejects equal neighbours. The ordinal sort matches CheckClass's CompareOrdinal; for
            // example, "aaa" comes before "aab".
            return Tarot.isCardSelected.Keys.Where(code => code != "")
                .Select((code, i) => new { code, triple = new string(new[] { (char)result[i * 3], (char)result[i * 3 + 1], (char)result[i * 3 + 2] }) })
                .Where(card => card.code != "012" && card.code != "406")
                .GroupBy(card => card.triple).Select(same => same.First()).Take(16)
                .OrderBy(card => card.triple, StringComparer.Ordinal).Select(card => card.code).ToArray();
        }

        [Fact]
        public void SlotTakesThePickedCardAndFreesTheOldOne()
        {
            var card01 = Find<PictureBox>(tarot, "card01");
            FillSlot("card01", "101");
            Assert.Equal("101", Tarot.SelectedCards[0]);
            Assert.NotNull(card01.Image);
            Assert.True(Tarot.isCardSelected["101"]);
            FillSlot("card01", "102");
            Assert.Equal("102", Tarot.SelectedCards[0]);
            Assert.False(Tarot.isCardSelected["101"]);
            Assert.True(Tarot.isCardSelected["102"]);
        }

        [Fact]
        public void CardsInUseCannotBePickedButTheSlotsOwnCan()
        {
            FillSlot("card01", "101");
            FillSlot("card02", "101");
            // card02 offers 101, which card01 already holds, then 012, which Reset leaves marked.
            // Pick is disabled both times, PerformClick does nothing, and WithDialogs closes the
            // dialog.
            FillSlot("card02", "012");
            Assert.Equal("", Tarot.SelectedCards[1]);
            Assert.Null(Find<PictureBox>(tarot, "card02").Image);
            // The card already in this slot stays pickable and stays marked as used.
            FillSlot("card01", "101");
            Assert.Equal("101", Tarot.SelectedCards[0]);
            Assert.True(Tarot.isCardSelected["101"]);
        }

        [Fact]
        public void ViewBrowsesTheDeckAndFillsNoSlot()
        {
            int count = 0;
            string name = null;
            bool pickShown = true;
            WithDialogs(() => Menu(tarot, "View").PerformClick(), view =>
            {
                var list = Find<ListBox>(view, "cardList");
                count = list.Items.Count;
                // Index 12 is the thirteenth code in deck order. The expected name is its resource
                // string.
                list.SelectedIndex = 12;
                name = Find<Label>(view, "cardName").Text;
                pickShown = Find<Button>(view, "pick").Visible;
            });
            Assert.Equal(78, count);
            Assert.Equal("倒吊人", name);
            Assert.False(pickShown);
            Assert.All(Tarot.SelectedCards, card => Assert.Equal("", card));
        }

        [Fact]
        public void HelpOpensOneWindowAtATime()
        {
            Menu(tarot, "Help").PerformClick();
            Menu(tarot, "Help").PerformClick();
            // Help leaves its window open without blocking, so a second click must not add
            // another, or Single throws. Close raises FormClosed, which lets the third click open
            // one again.
            Application.OpenForms.OfType<HelpForm>().Single().Close();
            Menu(tarot, "Help").PerformClick();
            Application.OpenForms.OfType<HelpForm>().Single().Close();
        }

        [Fact]
        public void ResetEmptiesEverySlotAndFreesTheCards()
        {
            FillSlot("card01", "101");
            FillSlot("dora02", "214");
            Menu(tarot, "Reset").PerformClick();
            Assert.All(Tarot.SelectedCards, card => Assert.Equal("", card));
            Assert.Null(Find<PictureBox>(tarot, "card01").Image);
            Assert.Null(Find<PictureBox>(tarot, "dora02").Image);
            Assert.False(Tarot.isCardSelected["101"]);
            Assert.False(Tarot.isCardSelected["214"]);
            // 012 and 406 stay marked after Reset, which is why PassingSpread and the pick test
            // treat them as reserved.
            Assert.True(Tarot.isCardSelected["012"]);
            Assert.True(Tarot.isCardSelected["406"]);
        }

        [Fact]
        public void CheckShowsTheFlagOnlyForThePassingOrder()
        {
            var spread = PassingSpread();
            spread.CopyTo(Tarot.SelectedCards, 0);
            var shown = WithDialogs(() => Menu(tarot, "Check").PerformClick());
            using (var md5 = MD5.Create())
            {
                // The expected text is MD5 over the codes sorted and joined, in lowercase hex
                // inside braces. For example, codes "214" and "101" hash "101214".
                var hash = md5.ComputeHash(Encoding.UTF8.GetBytes(string.Concat(spread.OrderBy(card => card))));
                Assert.Equal(new[] { "Flag: CYVONIX-J{" + string.Concat(hash.Select(b => b.ToString("x2"))) + "}" }, shown);
            }
            // The reversed order descends, so Check shows no dialog at all and the window stays
            // open.
            spread.Reverse().ToArray().CopyTo(Tarot.SelectedCards, 0);
            Assert.Empty(WithDialogs(() => Menu(tarot, "Check").PerformClick()));
            Assert.False(tarot.IsDisposed);
        }

        [Fact]
        public void CheckAsksForAFullSpread()
        {
            // Slot 16 keeps the "" that Reset left, so Check asks for a full spread and does not
            // close the window.
            PassingSpread().Take(15).ToArray().CopyTo(Tarot.SelectedCards, 0);
            Assert.Equal(new[] { "提示: 牌阵未填充完毕。" }, WithDialogs(() => Menu(tarot, "Check").PerformClick()));
            Assert.False(tarot.IsDisposed);
        }

        [Fact]
        public void CheckClosesTheWindowOnAReservedOrRepeatedCard()
        {
            var spread = PassingSpread();
            // This tries one reserved card and one repeat, since spread[0] would also sit in slot
            // 2. Each attempt closes its window, so each uses a new one, and the field window
            // stays for Dispose.
            foreach (var cheat in new[] { "012", spread[0] })
            {
                var window = new Tarot();
                window.Show();
                spread.CopyTo(Tarot.SelectedCards, 0);
                Tarot.SelectedCards[1] = cheat;
                Assert.Equal(new[] { "塔罗牌对你非常生气: 开挂是对塔罗牌的亵渎。" }, WithDialogs(() => Menu(window, "Check").PerformClick()));
                Assert.True(window.IsDisposed);
            }
        }

        [Fact]
        public void EncryptTwiceGivesTheDataBack()
        {
            var data = Encoding.UTF8.GetBytes("sixteen cards");
            var encryptor = new EncryptClass(new byte[] { 1, 2, 3 });
            var once = encryptor.Encrypt(data);
            // Every key byte is nonzero, so every data byte changes.
            Assert.NotEqual(data, once);
            Assert.Equal(data, encryptor.Encrypt(once));
        }

        [Fact]
        public void CheckClassPassesOnlyAscendingTriples()
        {
            Assert.True(new CheckClass(new[] { "aaa", "aab", "b" }).Check());
            // "b" follows "aaa" because 'b' is ordinally greater than 'a', whatever the lengths.
            // The order fails at "aab" after "b".
            Assert.False(new CheckClass(new[] { "aaa", "b", "aab" }).Check());
            // Equal neighbours fail because the comparison rejects results of zero as well as
            // positive ones.
            Assert.False(new CheckClass(new[] { "aaa", "aaa", "b" }).Check());
        }
    }
}
