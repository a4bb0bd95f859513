/*
 * Chooses a card implementation for the card in a reader. It reads the card's ATR, matches its hex
 * form by prefix against two lists, builds the matching subclass, and returns that instance only
 * if every application it names can be selected on the card.
 */
using System;
using PCSC;
using PCSC.Iso7816;

namespace eu.renverel.regkassacmd
{
    public static class RegistrierKassaSmartCardFactory
    {
        private static readonly string[] AcosAtrs = { "3BBF11008131FE45455041", "3BBF11008131FE454D4341" };
        private static readonly string[] CardOSAtrs = { "3BDF18008131FE588031B05202046405C903AC73B7B1D422", "3BDF18008131FE588031905241016405C903AC73B7B1D444" };

        /// <summary>
        /// Picks the implementation by the card's ATR and checks that the card holds its signature
        /// application; null for any other card.
        /// </summary>
        public static IRegistrierKassaSmartCard createInstance(IsoReader reader)
        {
            byte[] atr;
            // If the ATR attribute cannot be read, the method returns null without sending any
            // APDU.
            if (reader.Reader.GetAttrib(SCardAttribute.AtrString, out atr) != SCardError.Success || atr == null)
            {
                return null;
            }
            // The ATR bytes become uppercase hex without dashes, the same form as the list
            // entries.
            string atrhex = BitConverter.ToString(atr).Replace("-", "");
            RegistrierKassaSmartCard card = null;
            // The match is a case-insensitive prefix match, and the ACOS list is checked before
            // the CardOS list.
            if (Array.Exists(AcosAtrs, a => atrhex.StartsWith(a, StringComparison.OrdinalIgnoreCase)))
            {
                card = new RegistrierKassaSmartCardACOS(reader);
            }
            else if (Array.Exists(CardOSAtrs, a => atrhex.StartsWith(a, StringComparison.OrdinalIgnoreCase)))
            {
                card = new RegistrierKassaSmartCardCardOS(reader);
            }
            // hasApplications sends SELECT commands to the card. A card whose ATR matches but
            // lacks an application yields null, as an unknown card does.
            return (card != null && card.hasApplications()) ? card : null;
        }
    }
}
