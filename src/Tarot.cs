/*
 * Runs the main window of a card-spread puzzle: sixteen picture-box slots each open a modal
 * ViewForm, and the code then found in the static SelectedCards array is drawn in that slot and
 * tracked in isCardSelected. Check_Click requires all sixteen slots to be filled, rejects the two
 * codes marked selected from the start, and rejects any repeated code. It then runs a fixed byte
 * table through EncryptClass, maps each slot's code to a three-character string, and passes those
 * strings to CheckClass. When CheckClass accepts them, an MD5 of the sorted codes is shown.
 * Reset_Click clears the slots, images and selection map; View_Click opens ViewForm with cardNum
 * 0.
 */
using System;
using System.Windows.Forms;
using System.Collections.Generic;
using System.Security.Cryptography;
using System.Text;
using System.Linq;

namespace Tarot
{
    public class Tarot : Form
    {

        /// <summary>
        /// One card code per slot, indexed 0 to 15 in slot order (card01 to card14, then dora01 and
        /// dora02); an empty string means the slot is unfilled. It is public and static, so other
        /// forms read and write the same array.
        /// </summary>
        public static string[] SelectedCards = Enumerable.Repeat("", 16).ToArray();

        /// <summary>
        /// Tracks which card codes are in use: 000 to 021, then four runs of 14 (101 to 114, 201 to
        /// 214, 301 to 314, 401 to 414), 78 codes in all, plus an empty-string key. Codes 012 and
        /// 406 start as true, and Check_Click rejects both. Key order matters, because Check_Click
        /// pairs keys with decoded strings by position and skips the last key, which here is the
        /// empty one.
        /// </summary>
        public static Dictionary<string, bool> isCardSelected = new Dictionary<string, bool>
        {
            { "000", false }, { "001", false }, { "002", false }, { "003", false },
            { "004", false }, { "005", false }, { "006", false }, { "007", false },
            { "008", false }, { "009", false }, { "010", false }, { "011", false },
            { "012", true }, { "013", false }, { "014", false }, { "015", false },
            { "016", false }, { "017", false }, { "018", false }, { "019", false },
            { "020", false }, { "021", false }, { "101", false }, { "102", false },
            { "103", false }, { "104", false }, { "105", false }, { "106", false },
            { "107", false }, { "108", false }, { "109", false }, { "110", false },
            { "111", false }, { "112", false }, { "113", false }, { "114", false },
            { "201", false }, { "202", false }, { "203", false }, { "204", false },
            { "205", false }, { "206", false }, { "207", false }, { "208", false },
            { "209", false }, { "210", false }, { "211", false }, { "212", false },
            { "213", false }, { "214", false }, { "301", false }, { "302", false },
            { "303", false }, { "304", false }, { "305", false }, { "306", false },
            { "307", false }, { "308", false }, { "309", false }, { "310", false },
            { "311", false }, { "312", false }, { "313", false }, { "314", false },
            { "401", false }, { "402", false }, { "403", false }, { "404", false },
            { "405", false }, { "406", true }, { "407", false }, { "408", false },
            { "409", false }, { "410", false }, { "411", false }, { "412", false },
            { "413", false }, { "414", false }, {"",false}
        };

        /// <summary>
        /// Gates Help_Click; nothing in this class changes it, so it holds whatever value other
        /// code assigns.
        /// </summary>
        public static bool isHelpFormLoad = false;

        public Tarot()
        {
            // InitializeComponent must run first because it creates the controls and applies the
            // resx settings; the lines after it override the form's border, icon and background on
            // top of those settings.
            InitializeComponent();
            this.FormBorderStyle = FormBorderStyle.Fixed3D;
            this.Icon = Properties.Resources.icon;
            this.BackgroundImage = Properties.Resources.bg1;
            this.BackgroundImageLayout = ImageLayout.Stretch;
        }

        /// <summary>
        /// Wired to the form's Load event but empty, so all setup happens in the constructor.
        /// </summary>
        private void Tarot_Load(object sender, EventArgs e)
        {

        }
        /// <summary>
        /// Slot 1 handler; the other fifteen slot handlers repeat these steps with their own index.
        /// cardNum, which is the slot index plus one (1 to 16), tells ViewForm which slot it is
        /// opened for. The previous code is saved before the dialog so its flag can be cleared
        /// afterwards.
        /// </summary>
        private void card01_Click(object sender, EventArgs e) 
        {
            ViewForm.cardNum = 1;
            string oldCard = SelectedCards[0];
            // ShowDialog blocks until the dialog closes, so the slot is read again only after
            // anything written into SelectedCards while the dialog was open; the using block
            // disposes the form right after.
            using (var viewForm1 = new ViewForm())
            {
                viewForm1.ShowDialog();
            }
            // If the slot is still empty, for example because the dialog closed without a choice,
            // the old image stays. Otherwise the image resource named by an underscore plus the
            // code is loaded: code 105 loads resource _105.
            if (SelectedCards[0] != "")
            {
                card01.Image = (System.Drawing.Image)(Properties.Resources.ResourceManager.GetObject("_" + SelectedCards[0]));
            }
            // The old flag is cleared before the new one is set. If the same card is picked again,
            // oldCard equals the new code and the flag ends true; the reverse order would leave it
            // false. When the slot was empty before, oldCard is the empty string, and after
            // Reset_Click removed that key this indexer assignment adds it back.
            isCardSelected[oldCard] = false;
            isCardSelected[SelectedCards[0]] = true;
        }

        private void card02_Click(object sender, EventArgs e)
        {
            ViewForm.cardNum = 2;
            string oldCard = SelectedCards[1];
            using (var viewForm1 = new ViewForm())
            {
                viewForm1.ShowDialog();
            }
            if (SelectedCards[1] != "")
            {
                card02.Image = (System.Drawing.Image)(Properties.Resources.ResourceManager.GetObject("_" + SelectedCards[1]));
            }
            isCardSelected[oldCard] = false;
            isCardSelected[SelectedCards[1]] = true;
        }

        private void card03_Click(object sender, EventArgs e)
        {
            ViewForm.cardNum = 3;
            string oldCard = SelectedCards[2];
            using (var viewForm1 = new ViewForm())
            {
                viewForm1.ShowDialog();
            }
            if (SelectedCards[2] != "")
            {
                card03.Image = (System.Drawing.Image)(Properties.Resources.ResourceManager.GetObject("_" + SelectedCards[2]));
            }
            isCardSelected[oldCard] = false;
            isCardSelected[SelectedCards[2]] = true;
        }

        private void card04_Click(object sender, EventArgs e)
        {
            ViewForm.cardNum = 4;
            string oldCard = SelectedCards[3];
            using (var viewForm1 = new ViewForm())
            {
                viewForm1.ShowDialog();
            }
            if (SelectedCards[3] != "")
            {
                card04.Image = (System.Drawing.Image)(Properties.Resources.ResourceManager.GetObject("_" + SelectedCards[3]));
            }
            isCardSelected[oldCard] = false;
            isCardSelected[SelectedCards[3]] = true;
        }

        private void card05_Click(object sender, EventArgs e)
        {
            ViewForm.cardNum = 5;
            string oldCard = SelectedCards[4];
            using (var viewForm1 = new ViewForm())
            {
                viewForm1.ShowDialog();
            }
            if (SelectedCards[4] != "")
            {
                card05.Image = (System.Drawing.Image)(Properties.Resources.ResourceManager.GetObject("_" + SelectedCards[4]));
            }
            isCardSelected[oldCard] = false;
            isCardSelected[SelectedCards[4]] = true;
        }

        private void card06_Click(object sender, EventArgs e)
        {
            ViewForm.cardNum = 6;
            string oldCard = SelectedCards[5];
            using (var viewForm1 = new ViewForm())
            {
                viewForm1.ShowDialog();
            }
            if (SelectedCards[5] != "")
            {
                card06.Image = (System.Drawing.Image)(Properties.Resources.ResourceManager.GetObject("_" + SelectedCards[5]));
            }
            isCardSelected[oldCard] = false;
            isCardSelected[SelectedCards[5]] = true;
        }

        private void card07_Click(object sender, EventArgs e)
        {
            ViewForm.cardNum = 7;
            string oldCard = SelectedCards[6];
            using (var viewForm1 = new ViewForm())
            {
                viewForm1.ShowDialog();
            }
            if (SelectedCards[6] != "")
            {
                card07.Image = (System.Drawing.Image)(Properties.Resources.ResourceManager.GetObject("_" + SelectedCards[6]));
            }
            isCardSelected[oldCard] = false;
            isCardSelected[SelectedCards[6]] = true;
        }

        private void card08_Click(object sender, EventArgs e)
        {
            // From this handler on, oldCard is read before cardNum is set; either order gives the
            // same result because both happen before the dialog opens.
            string oldCard = SelectedCards[7];
            ViewForm.cardNum = 8;
            using (var viewForm1 = new ViewForm())
            {
                viewForm1.ShowDialog();
            }
            if (SelectedCards[7] != "")
            {
                card08.Image = (System.Drawing.Image)(Properties.Resources.ResourceManager.GetObject("_" + SelectedCards[7]));
            }
            isCardSelected[oldCard] = false;
            isCardSelected[SelectedCards[7]] = true;
        }

        private void card09_Click(object sender, EventArgs e)
        {
            string oldCard = SelectedCards[8];
            ViewForm.cardNum = 9;
            using (var viewForm1 = new ViewForm())
            {
                viewForm1.ShowDialog();
            }
            if (SelectedCards[8] != "")
            {
                card09.Image = (System.Drawing.Image)(Properties.Resources.ResourceManager.GetObject("_" + SelectedCards[8]));
            }
            isCardSelected[oldCard] = false;
            isCardSelected[SelectedCards[8]] = true;
        }

        private void card10_Click(object sender, EventArgs e)
        {
            string oldCard = SelectedCards[9];
            ViewForm.cardNum = 10;
            using (var viewForm1 = new ViewForm())
            {
                viewForm1.ShowDialog();
            }
            if (SelectedCards[9] != "")
            {
                card10.Image = (System.Drawing.Image)(Properties.Resources.ResourceManager.GetObject("_" + SelectedCards[9]));
            }
            isCardSelected[oldCard] = false;
            isCardSelected[SelectedCards[9]] = true;
        }

        private void card11_Click(object sender, EventArgs e)
        {
            string oldCard = SelectedCards[10];
            ViewForm.cardNum = 11;
            using (var viewForm1 = new ViewForm())
            {
                viewForm1.ShowDialog();
            }
            if (SelectedCards[10] != "")
            {
                card11.Image = (System.Drawing.Image)(Properties.Resources.ResourceManager.GetObject("_" + SelectedCards[10]));
            }
            isCardSelected[oldCard] = false;
            isCardSelected[SelectedCards[10]] = true;
        }

        private void card12_Click(object sender, EventArgs e)
        {
            string oldCard = SelectedCards[11];
            ViewForm.cardNum = 12;
            using (var viewForm1 = new ViewForm())
            {
                viewForm1.ShowDialog();
            }
            if (SelectedCards[11] != "")
            {
                card12.Image = (System.Drawing.Image)(Properties.Resources.ResourceManager.GetObject("_" + SelectedCards[11]));
            }
            isCardSelected[oldCard] = false;
            isCardSelected[SelectedCards[11]] = true;
        }

        private void card13_Click(object sender, EventArgs e)
        {
            string oldCard = SelectedCards[12];
            ViewForm.cardNum = 13;
            using (var viewForm1 = new ViewForm())
            {
                viewForm1.ShowDialog();
            }
            if (SelectedCards[12] != "")
            {
                card13.Image = (System.Drawing.Image)(Properties.Resources.ResourceManager.GetObject("_" + SelectedCards[12]));
            }
            isCardSelected[oldCard] = false;
            isCardSelected[SelectedCards[12]] = true;
        }

        private void card14_Click(object sender, EventArgs e)
        {
            string oldCard = SelectedCards[13];
            ViewForm.cardNum = 14;
            using (var viewForm1 = new ViewForm())
            {
                viewForm1.ShowDialog();
            }
            if (SelectedCards[13] != "")
            {
                card14.Image = (System.Drawing.Image)(Properties.Resources.ResourceManager.GetObject("_" + SelectedCards[13]));
            }
            isCardSelected[oldCard] = false;
            isCardSelected[SelectedCards[13]] = true;
        }

        /// <summary>
        /// The first extra slot uses SelectedCards[14] and cardNum 15; dora02 below uses index 15
        /// and cardNum 16.
        /// </summary>
        private void dora01_Click(object sender, EventArgs e)
        {
            string oldCard = SelectedCards[14];
            ViewForm.cardNum = 15;
            using (var viewForm1 = new ViewForm())
            {
                viewForm1.ShowDialog();
            }
            if (SelectedCards[14] != "")
            {
                dora01.Image = (System.Drawing.Image)(Properties.Resources.ResourceManager.GetObject("_" + SelectedCards[14]));
            }
            isCardSelected[oldCard] = false;
            isCardSelected[SelectedCards[14]] = true;
        }

        private void dora02_Click(object sender, EventArgs e)
        {
            string oldCard = SelectedCards[15];
            ViewForm.cardNum = 16;
            using (var viewForm1 = new ViewForm())
            {
                viewForm1.ShowDialog();
            }
            if (SelectedCards[15] != "")
            {
                dora02.Image = (System.Drawing.Image)(Properties.Resources.ResourceManager.GetObject("_" + SelectedCards[15]));
            }
            isCardSelected[oldCard] = false;
            isCardSelected[SelectedCards[15]] = true;
        }

        private void bg_Click(object sender, EventArgs e)
        {
        }
        private void Help_Click(object sender, EventArgs e)
        {
            // Opens HelpForm modeless with Show, so the main window stays usable, and Focus brings
            // it forward. No reference is kept, and while isHelpFormLoad is true the click does
            // nothing.
            if (!isHelpFormLoad)
            {
                var helpForm = new HelpForm();
                helpForm.Show();
                helpForm.Focus();
            }
        }

        private void View_Click(object sender, EventArgs e)
        {
            // cardNum 0 lies outside the range 1 to 16 used by the slot handlers, and nothing is
            // read back from SelectedCards or isCardSelected afterwards.
            ViewForm.cardNum = 0;
            using (var viewForm1 = new ViewForm())
            {
                viewForm1.ShowDialog();
            }
        }

        private void Reset_Click(object sender, EventArgs e)
        {
            // Clears all sixteen codes and slot images, then replaces the selection map with a
            // fresh one in which 012 and 406 are marked true again.
            for (int i = 0; i < SelectedCards.Length; i++)
            {
                SelectedCards[i] = "";
            }
            card01.Image = null;
            card02.Image = null;
            card03.Image = null;
            card04.Image = null;
            card05.Image = null;
            card06.Image = null;
            card07.Image = null;
            card08.Image = null;
            card09.Image = null;
            card10.Image = null;
            card11.Image = null;
            card12.Image = null;
            card13.Image = null;
            card14.Image = null;
            dora01.Image = null;
            dora02.Image = null;
            // The rebuilt map lists the same 78 codes but has no empty-string key; the next click
            // on an unfilled slot adds that key at the end through the indexer.
            isCardSelected = new Dictionary<string, bool>
            {
                { "000", false }, { "001", false }, { "002", false }, { "003", false },
                { "004", false }, { "005", false }, { "006", false }, { "007", false },
                { "008", false }, { "009", false }, { "010", false }, { "011", false },
                { "012", true }, { "013", false }, { "014", false }, { "015", false },
                { "016", false }, { "017", false }, { "018", false }, { "019", false },
                { "020", false }, { "021", false }, { "101", false }, { "102", false },
                { "103", false }, { "104", false }, { "105", false }, { "106", false },
                { "107", false }, { "108", false }, { "109", false }, { "110", false },
                { "111", false }, { "112", false }, { "113", false }, { "114", false },
                { "201", false }, { "202", false }, { "203", false }, { "204", false },
                { "205", false }, { "206", false }, { "207", false }, { "208", false },
                { "209", false }, { "210", false }, { "211", false }, { "212", false },
                { "213", false }, { "214", false }, { "301", false }, { "302", false },
                { "303", false }, { "304", false }, { "305", false }, { "306", false },
                { "307", false }, { "308", false }, { "309", false }, { "310", false },
                { "311", false }, { "312", false }, { "313", false }, { "314", false },
                { "401", false }, { "402", false }, { "403", false }, { "404", false },
                { "405", false }, { "406", true }, { "407", false }, { "408", false },
                { "409", false }, { "410", false }, { "411", false }, { "412", false },
                { "413", false }, { "414", false }
            };
        }

        /// <summary>
        /// Returns true at the first item that HashSet.Add rejects as already present, using the
        /// element type's default equality; an empty array gives false. For {"101","202","101"} it
        /// stops at the third item.
        /// </summary>
        private bool HasDuplicates<T>(T[] array)
        {
            HashSet<T> seen = new HashSet<T>();

            foreach (var item in array)
            {
                if (!seen.Add(item))
                {
                    return true; // 重复，提前结束
                }
            }

            return false; // 无重复
        }
        /// <summary>
        /// Runs the checks in a fixed order: emptiness and forbidden codes slot by slot, then
        /// duplicates, then the decoded-string check. Each failure shows a message and returns. The
        /// forbidden-code and duplicate cases also close the main form, which ends Application.Run.
        /// </summary>
        private void Check_Click(object sender, EventArgs e)
        {
            for (int i = 0; i < SelectedCards.Length; i++)
            {
                // Slots are checked in order, so the first problem found decides the message; an
                // empty slot that comes after a forbidden code is never reached.
                if (SelectedCards[i] == "")
                {
                    MessageBox.Show("牌阵未填充完毕。","提示", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
                    return;
                }
                // These are the two codes marked true in the initial selection map.
                if (SelectedCards[i] == "012" || SelectedCards[i] == "406")
                {
                    MessageBox.Show("开挂是对塔罗牌的亵渎。", "塔罗牌对你非常生气", MessageBoxButtons.OK, MessageBoxIcon.Hand);
                    this.Close();
                    return;
                }
            }
            // Reached only when all sixteen slots hold codes, so the empty string cannot be the
            // repeated value here.
            if (HasDuplicates(SelectedCards))
            {
                MessageBox.Show("开挂是对塔罗牌的亵渎。", "塔罗牌对你非常生气", MessageBoxButtons.OK, MessageBoxIcon.Hand);
                this.Close();
                return;
            }
            // The key is the UTF-8 bytes of this fixed string. It is handed to EncryptClass
            // together with the fixed byte table below, and the table is used only through that
            // call.
            var key = Encoding.UTF8.GetBytes("M0R3TH@NTarot");
            var Tarot_Result = new byte[] {30, 9, 82, 91, 227, 174, 14, 17, 215, 180, 90, 100, 235, 23, 43, 128, 17, 51, 26, 107, 217, 129, 213, 221, 101, 243, 234, 140, 17, 240, 197, 118, 78, 226, 157, 128, 179, 209, 91, 68, 201, 108, 9, 139, 34, 95, 126, 144, 50, 119, 139, 179, 153, 116, 4, 251, 56, 129, 170, 99, 37, 22, 66, 85, 90, 140, 100, 97, 186, 57, 247, 144, 242, 221, 155, 39, 78, 29, 146, 211, 174, 128, 180, 180, 254, 127, 130, 108, 50, 7, 30, 193, 63, 225, 188, 101, 226, 22, 175, 15, 186, 199, 191, 207, 12, 194, 160, 183, 31, 81, 153, 176, 167, 165, 140, 22, 218, 141, 236, 227, 113, 255, 70, 191, 103, 220, 146, 186, 50, 0, 157, 252, 158, 247, 167, 205, 185, 148, 71, 67, 206, 44, 201, 239, 98, 206, 242, 12, 115, 6, 237, 54, 58, 180, 130, 137, 58, 205, 32, 54, 135, 112, 194, 128, 219, 198, 49, 149, 69, 42, 251, 97, 139, 162, 156, 108, 34, 45, 114, 104, 165, 32, 30, 139, 52, 93, 57, 72, 113, 248, 28, 0, 145, 125, 51, 212, 149, 232, 171, 82, 146, 91, 219, 111, 192, 38, 11, 84, 254, 198, 138, 49, 177, 235, 233, 224, 212, 203, 105, 254, 239, 87, 12, 66, 230, 53, 251, 47, 44, 78, 246, 112, 136, 7 };

            EncryptClass encryptor = new EncryptClass(key);
            byte[] result = encryptor.Encrypt(Tarot_Result);
            // Each group of three output bytes becomes one three-character string, with each byte
            // cast to the char of the same code point (0 to 255). Res[i] comes from bytes 3i, 3i+1
            // and 3i+2, so Res[2] uses bytes 6, 7 and 8; integer division drops one or two
            // trailing bytes.
            string[] Res = new string[result.Length / 3];
            for (int i = 0; i < Res.Length; i++)
            {
                Res[i] = ((char)result[i * 3]).ToString() + ((char)result[i * 3 + 1]).ToString() + ((char)result[i * 3 + 2]).ToString();
            }
            Dictionary<string, string> keytoRes = new Dictionary<string, string>();
            // Pairs keys with strings by the order in which Keys returns them: with the initial
            // map, 000 gets Res[0], 021 gets Res[21] and 101 gets Res[22]. The loop stops one
            // short, so the last key gets no string; with the initial map that key is the empty
            // one.
            var cardCodes = isCardSelected.Keys.ToArray();
            for (int i = 0;i< cardCodes.Length-1;i++)
            {
                keytoRes.Add(cardCodes[i], Res[i]);
            }
            // Translates every slot's code into its string; a code with no entry in keytoRes
            // throws KeyNotFoundException.
            string[] Card = new string[SelectedCards.Length];
            for (int i = 0; i < Card.Length;i++)
            {
                Card[i] = keytoRes[SelectedCards[i]];
            }
            // CheckClass receives the strings in slot order, so the same cards placed in different
            // slots give it a different array. Its Check result alone decides whether the digest
            // is shown.
            var check = new CheckClass(Card);
            if (check.Check())
            {
                // Sorting makes the digest depend only on which sixteen codes were chosen, not on
                // their slots. All codes have three characters, so the joined string is 48
                // characters long.
                var sortedCards = SelectedCards.OrderBy(card => card);
                //md5 encode sortedCards
                string editedTemp = String.Join("", sortedCards.ToArray());
                using (MD5 md5Hash = MD5.Create())
                {
                    byte[] dataMd5Hash = md5Hash.ComputeHash(Encoding.UTF8.GetBytes(editedTemp));

                    StringBuilder sBuilder = new StringBuilder();
                    foreach (var t in dataMd5Hash)
                    {
                        // x2 writes each byte as two lowercase hex digits, so 10 becomes 0a and
                        // the 16-byte digest becomes 32 characters.
                        sBuilder.Append(t.ToString("x2"));
                    }

                    editedTemp = sBuilder.ToString();
                }
                // Shown only when CheckClass accepts the strings; otherwise Check_Click ends
                // without any message.
                MessageBox.Show("CYVONIX-J{"+editedTemp+"}", "Flag", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
            }
        }

        /// <summary>
        /// Stays null in this class because InitializeComponent never creates it; Dispose checks
        /// for null before using it.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary>
        /// disposing is true when this is called through Dispose rather than from a finalizer. Only
        /// then are the managed components released, and the base call runs in both cases.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Creates the slot pictures, menu and background, applies positions and texts from the
        /// form's resx resources, and wires each Click event to its handler. The BeginInit and
        /// SuspendLayout calls pair with the EndInit and ResumeLayout calls at the end, so layout
        /// runs once. Controls added earlier sit in front, so the sixteen slots, added before bg,
        /// are drawn over the background picture.
        /// </summary>
        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Tarot));
            this.card01 = new System.Windows.Forms.PictureBox();
            this.card02 = new System.Windows.Forms.PictureBox();
            this.card03 = new System.Windows.Forms.PictureBox();
            this.card04 = new System.Windows.Forms.PictureBox();
            this.card05 = new System.Windows.Forms.PictureBox();
            this.card06 = new System.Windows.Forms.PictureBox();
            this.card07 = new System.Windows.Forms.PictureBox();
            this.card08 = new System.Windows.Forms.PictureBox();
            this.card09 = new System.Windows.Forms.PictureBox();
            this.card10 = new System.Windows.Forms.PictureBox();
            this.card11 = new System.Windows.Forms.PictureBox();
            this.card12 = new System.Windows.Forms.PictureBox();
            this.card13 = new System.Windows.Forms.PictureBox();
            this.card14 = new System.Windows.Forms.PictureBox();
            this.dora01 = new System.Windows.Forms.PictureBox();
            this.dora02 = new System.Windows.Forms.PictureBox();
            this.menuStrip1 = new System.Windows.Forms.MenuStrip();
            this.Check = new System.Windows.Forms.ToolStripMenuItem();
            this.View = new System.Windows.Forms.ToolStripMenuItem();
            this.Reset = new System.Windows.Forms.ToolStripMenuItem();
            this.Help = new System.Windows.Forms.ToolStripMenuItem();
            this.bg = new System.Windows.Forms.PictureBox();
            ((System.ComponentModel.ISupportInitialize)(this.card01)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.card02)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.card03)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.card04)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.card05)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.card06)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.card07)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.card08)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.card09)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.card10)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.card11)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.card12)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.card13)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.card14)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.dora01)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.dora02)).BeginInit();
            this.menuStrip1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.bg)).BeginInit();
            this.SuspendLayout();
            // 
            // card01
            // 
            this.card01.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.card01, "card01");
            this.card01.Name = "card01";
            this.card01.TabStop = false;
            this.card01.Click += new System.EventHandler(this.card01_Click);
            // 
            // card02
            // 
            this.card02.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.card02, "card02");
            this.card02.Name = "card02";
            this.card02.TabStop = false;
            this.card02.Click += new System.EventHandler(this.card02_Click);
            // 
            // card03
            // 
            this.card03.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.card03, "card03");
            this.card03.Name = "card03";
            this.card03.TabStop = false;
            this.card03.Click += new System.EventHandler(this.card03_Click);
            // 
            // card04
            // 
            this.card04.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.card04, "card04");
            this.card04.Name = "card04";
            this.card04.TabStop = false;
            this.card04.Click += new System.EventHandler(this.card04_Click);
            // 
            // card05
            // 
            this.card05.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.card05, "card05");
            this.card05.Name = "card05";
            this.card05.TabStop = false;
            this.card05.Click += new System.EventHandler(this.card05_Click);
            // 
            // card06
            // 
            this.card06.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.card06, "card06");
            this.card06.Name = "card06";
            this.card06.TabStop = false;
            this.card06.Click += new System.EventHandler(this.card06_Click);
            // 
            // card07
            // 
            this.card07.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.card07, "card07");
            this.card07.Name = "card07";
            this.card07.TabStop = false;
            this.card07.Click += new System.EventHandler(this.card07_Click);
            // 
            // card08
            // 
            this.card08.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.card08, "card08");
            this.card08.Name = "card08";
            this.card08.TabStop = false;
            this.card08.Click += new System.EventHandler(this.card08_Click);
            // 
            // card09
            // 
            this.card09.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.card09, "card09");
            this.card09.Name = "card09";
            this.card09.TabStop = false;
            this.card09.Click += new System.EventHandler(this.card09_Click);
            // 
            // card10
            // 
            this.card10.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.card10, "card10");
            this.card10.Name = "card10";
            this.card10.TabStop = false;
            this.card10.Click += new System.EventHandler(this.card10_Click);
            // 
            // card11
            // 
            this.card11.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.card11, "card11");
            this.card11.Name = "card11";
            this.card11.TabStop = false;
            this.card11.Click += new System.EventHandler(this.card11_Click);
            // 
            // card12
            // 
            this.card12.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.card12, "card12");
            this.card12.Name = "card12";
            this.card12.TabStop = false;
            this.card12.Click += new System.EventHandler(this.card12_Click);
            // 
            // card13
            // 
            this.card13.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.card13, "card13");
            this.card13.Name = "card13";
            this.card13.TabStop = false;
            this.card13.Click += new System.EventHandler(this.card13_Click);
            // 
            // card14
            // 
            this.card14.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.card14, "card14");
            this.card14.Name = "card14";
            this.card14.TabStop = false;
            this.card14.Click += new System.EventHandler(this.card14_Click);
            // 
            // dora01
            // 
            this.dora01.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.dora01, "dora01");
            this.dora01.Name = "dora01";
            this.dora01.TabStop = false;
            this.dora01.Click += new System.EventHandler(this.dora01_Click);
            // 
            // dora02
            // 
            this.dora02.BackColor = System.Drawing.Color.Transparent;
            resources.ApplyResources(this.dora02, "dora02");
            this.dora02.Name = "dora02";
            this.dora02.TabStop = false;
            this.dora02.Click += new System.EventHandler(this.dora02_Click);
            // 
            // menuStrip1
            // 
            this.menuStrip1.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.Check,
            this.View,
            this.Reset,
            this.Help});
            resources.ApplyResources(this.menuStrip1, "menuStrip1");
            this.menuStrip1.Name = "menuStrip1";
            // 
            // Check
            // 
            this.Check.Name = "Check";
            resources.ApplyResources(this.Check, "Check");
            this.Check.Click += new System.EventHandler(this.Check_Click);
            // 
            // View
            // 
            this.View.Name = "View";
            resources.ApplyResources(this.View, "View");
            this.View.Click += new System.EventHandler(this.View_Click);
            // 
            // Reset
            // 
            this.Reset.Name = "Reset";
            resources.ApplyResources(this.Reset, "Reset");
            this.Reset.Click += new System.EventHandler(this.Reset_Click);
            // 
            // Help
            // 
            this.Help.Name = "Help";
            resources.ApplyResources(this.Help, "Help");
            this.Help.Click += new System.EventHandler(this.Help_Click);
            // 
            // bg
            // 
            resources.ApplyResources(this.bg, "bg");
            this.bg.Image = Properties.Resources.bg0;
            this.bg.Name = "bg";
            this.bg.TabStop = false;
            this.bg.Click += new System.EventHandler(this.bg_Click);
            // 
            // Tarot
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Controls.Add(this.dora02);
            this.Controls.Add(this.dora01);
            this.Controls.Add(this.card14);
            this.Controls.Add(this.card13);
            this.Controls.Add(this.card12);
            this.Controls.Add(this.card11);
            this.Controls.Add(this.card10);
            this.Controls.Add(this.card09);
            this.Controls.Add(this.card08);
            this.Controls.Add(this.card07);
            this.Controls.Add(this.card06);
            this.Controls.Add(this.card05);
            this.Controls.Add(this.card04);
            this.Controls.Add(this.card03);
            this.Controls.Add(this.card02);
            this.Controls.Add(this.card01);
            this.Controls.Add(this.bg);
            this.Controls.Add(this.menuStrip1);
            this.MainMenuStrip = this.menuStrip1;
            this.MaximizeBox = false;
            this.Name = "Tarot";
            this.Load += new System.EventHandler(this.Tarot_Load);
            ((System.ComponentModel.ISupportInitialize)(this.card01)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.card02)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.card03)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.card04)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.card05)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.card06)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.card07)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.card08)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.card09)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.card10)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.card11)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.card12)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.card13)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.card14)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.dora01)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.dora02)).EndInit();
            this.menuStrip1.ResumeLayout(false);
            this.menuStrip1.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.bg)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        /// <summary>
        /// card01 to card14 show SelectedCards[0] to [13], and dora01 and dora02 show [14] and
        /// [15]; Reset_Click clears all sixteen images.
        /// </summary>
        private System.Windows.Forms.PictureBox card01;
        private System.Windows.Forms.PictureBox card02;
        private System.Windows.Forms.PictureBox card03;
        private System.Windows.Forms.PictureBox card04;
        private System.Windows.Forms.PictureBox card05;
        private System.Windows.Forms.PictureBox card06;
        private System.Windows.Forms.PictureBox card07;
        private System.Windows.Forms.PictureBox card08;
        private System.Windows.Forms.PictureBox card09;
        private System.Windows.Forms.PictureBox card10;
        private System.Windows.Forms.PictureBox card11;
        private System.Windows.Forms.PictureBox card12;
        private System.Windows.Forms.PictureBox card13;
        private System.Windows.Forms.PictureBox card14;
        private System.Windows.Forms.PictureBox dora01;
        private System.Windows.Forms.PictureBox dora02;
        private System.Windows.Forms.MenuStrip menuStrip1;
        /// <summary>
        /// Shows the bg0 resource behind the slots; its Click handler is empty.
        /// </summary>
        private System.Windows.Forms.PictureBox bg;
        /// <summary>
        /// Menu items bound in InitializeComponent to View_Click, Reset_Click, Help_Click and
        /// Check_Click.
        /// </summary>
        private System.Windows.Forms.ToolStripMenuItem View;
        private System.Windows.Forms.ToolStripMenuItem Reset;
        private System.Windows.Forms.ToolStripMenuItem Help;
        private System.Windows.Forms.ToolStripMenuItem Check;
    }
}
