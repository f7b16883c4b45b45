/*
 * Lists the deck, shows the selected card's image and name from resources, and, when cardNum names
 * a slot, writes the picked card into Tarot.SelectedCards. Set cardNum before constructing the
 * form, because the constructor reads it to show or hide the pick button.
 */
using System;
using System.Linq;
using System.Windows.Forms;

namespace Tarot
{
    public class ViewForm : Form
    {
        /// <summary>
        /// The slot being filled, 1 to 16 (SelectedCards index cardNum - 1). 0 opens the dialog
        /// only to browse the deck.
        /// </summary>
        public static int cardNum = 0;

        /// <summary>
        /// The deck in the order of Tarot.isCardSelected's keys, without the "" key.
        /// </summary>
        private string[] codes = Tarot.isCardSelected.Keys.Where(code => code != "").ToArray();

        public ViewForm()
        {
            InitializeComponent();
            // The items keep the order of codes, so SelectedIndex indexes codes directly. Each
            // item reads as code, a space, then the name, which the tests' Pick matches on.
            cardList.Items.AddRange(codes.Select(code => code + " " + CardName(code)).ToArray());
            pick.Visible = cardNum > 0;
        }

        private static string CardName(string code)
        {
            // Names are stored under "_" + code + "1" and images under "_" + code. For code 101,
            // that gives "_1011" and "_101".
            return Properties.Resources.ResourceManager.GetString("_" + code + "1");
        }

        private void cardList_SelectedIndexChanged(object sender, EventArgs e)
        {
            string code = codes[cardList.SelectedIndex];
            cardPicture.Image = (System.Drawing.Image)(Properties.Resources.ResourceManager.GetObject("_" + code));
            cardName.Text = CardName(code);
            // A card in use can't be picked, unless it is the one already in this slot.
            pick.Enabled = cardNum > 0 && (!Tarot.isCardSelected[code] || Tarot.SelectedCards[cardNum - 1] == code);
        }

        private void pick_Click(object sender, EventArgs e)
        {
            // Only the slot's entry is written here. This method never touches isCardSelected.
            Tarot.SelectedCards[cardNum - 1] = codes[cardList.SelectedIndex];
            this.Close();
        }

        private void InitializeComponent()
        {
            this.cardList = new System.Windows.Forms.ListBox();
            this.cardPicture = new System.Windows.Forms.PictureBox();
            this.cardName = new System.Windows.Forms.Label();
            this.pick = new System.Windows.Forms.Button();
            ((System.ComponentModel.ISupportInitialize)(this.cardPicture)).BeginInit();
            this.SuspendLayout();
            // 
            // cardList
            // 
            this.cardList.Location = new System.Drawing.Point(12, 12);
            this.cardList.Name = "cardList";
            this.cardList.Size = new System.Drawing.Size(180, 406);
            this.cardList.SelectedIndexChanged += new System.EventHandler(this.cardList_SelectedIndexChanged);
            // 
            // cardPicture
            // 
            this.cardPicture.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.cardPicture.Location = new System.Drawing.Point(210, 12);
            this.cardPicture.Name = "cardPicture";
            this.cardPicture.Size = new System.Drawing.Size(200, 330);
            this.cardPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.cardPicture.TabStop = false;
            // 
            // cardName
            // 
            this.cardName.Location = new System.Drawing.Point(210, 350);
            this.cardName.Name = "cardName";
            this.cardName.Size = new System.Drawing.Size(200, 24);
            this.cardName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // pick
            // 
            this.pick.Enabled = false;
            this.pick.Location = new System.Drawing.Point(260, 384);
            this.pick.Name = "pick";
            this.pick.Size = new System.Drawing.Size(100, 30);
            this.pick.Text = "选择";
            this.pick.Click += new System.EventHandler(this.pick_Click);
            // 
            // ViewForm
            // 
            this.ClientSize = new System.Drawing.Size(424, 430);
            this.Controls.Add(this.pick);
            this.Controls.Add(this.cardName);
            this.Controls.Add(this.cardPicture);
            this.Controls.Add(this.cardList);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "ViewForm";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
            this.Text = "查看";
            ((System.ComponentModel.ISupportInitialize)(this.cardPicture)).EndInit();
            this.ResumeLayout(false);
        }

        private System.Windows.Forms.ListBox cardList;
        private System.Windows.Forms.PictureBox cardPicture;
        private System.Windows.Forms.Label cardName;
        private System.Windows.Forms.Button pick;
    }
}
