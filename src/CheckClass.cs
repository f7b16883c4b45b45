namespace Tarot
{
    public class CheckClass
    {
        private string[] Card;

        /// <summary>
        /// Card holds one triple per slot, in slot order.
        /// </summary>
        public CheckClass(string[] Card)
        {
            this.Card = Card;
        }

        /// <summary>
        /// True when every triple is ordinally greater than the one before it.
        /// </summary>
        public bool Check()
        {
            for (int i = 1; i < Card.Length; i++)
            {
                if (string.CompareOrdinal(Card[i - 1], Card[i]) >= 0)
                {
                    return false;
                }
            }
            return true;
        }
    }
}
