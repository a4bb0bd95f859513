/*
 * Defines a DataSet holding a single table, "Bons", with 36 columns that describe one receipt: the
 * kopfzeile and fusszeile columns (three lines each, split into links, mitte and rechts), the
 * ordination, adresse and telefon columns, the register and receipt columns, five decimal betrag
 * columns, qrcode bytes and the signaturausfall flag. BonsDataTable defines the columns and makes
 * the table's NewRow produce BonsRow instances. BonsRow exposes each column as a typed property
 * that casts the stored object. A caller creates a KassenBons, gets a row from NewBonsRow, sets
 * its properties and passes the row to AddBonsRow. The table has no key and no constraints, so
 * nothing rejects two rows with the same recid.
 */
using System;
using System.Data;

namespace eu.renverel.regkassacmd
{
    /// <summary>Typed DataSet of one receipt: table "Bons", the data source of the receipt reports.</summary>
    public partial class KassenBons : DataSet
    {
        public KassenBons()
        {
            // When the set is written with WriteXml, DataSetName becomes the root element name.
            DataSetName = "KassenBons";
            // The table is added in the constructor, so every new KassenBons already holds
            // Tables["Bons"], and that is its only table.
            Tables.Add(new BonsDataTable());
        }

        public partial class BonsDataTable : DataTable
        {
            /// <summary>
            /// The base constructor sets TableName to "Bons". The order of the Columns.Add calls
            /// below fixes each column's ordinal.
            /// </summary>
            public BonsDataTable() : base("Bons")
            {
                // recid is a plain int column, not AutoIncrement and not a primary key, so the
                // caller must set it.
                Columns.Add("recid", typeof(int));
                Columns.Add("kopfzeile1links", typeof(string));
                Columns.Add("kopfzeile1mitte", typeof(string));
                Columns.Add("kopfzeile1rechts", typeof(string));
                Columns.Add("kopfzeile2links", typeof(string));
                Columns.Add("kopfzeile2mitte", typeof(string));
                Columns.Add("kopfzeile2rechts", typeof(string));
                Columns.Add("kopfzeile3links", typeof(string));
                Columns.Add("kopfzeile3mitte", typeof(string));
                Columns.Add("kopfzeile3rechts", typeof(string));
                Columns.Add("ordination", typeof(string));
                Columns.Add("adresse", typeof(string));
                Columns.Add("telefon", typeof(string));
                // belegart and kassalaufnr are the only int columns besides recid. Every other
                // column is text, decimal, bytes or bool.
                Columns.Add("belegart", typeof(int));
                Columns.Add("kassaident", typeof(string));
                Columns.Add("kassalaufnr", typeof(int));
                Columns.Add("belegdatumtext", typeof(string));
                Columns.Add("belegnr", typeof(string));
                Columns.Add("belegtext", typeof(string));
                Columns.Add("rechnungszeile", typeof(string));
                // The five amount columns are decimal, and the decimal casts in the BonsRow
                // accessors rely on that type.
                Columns.Add("betrag", typeof(decimal));
                Columns.Add("betragspezial1", typeof(decimal));
                Columns.Add("betragspezial2", typeof(decimal));
                Columns.Add("betragnull", typeof(decimal));
                Columns.Add("betragsonder", typeof(decimal));
                Columns.Add("qrcode", typeof(byte[]));
                Columns.Add("fusszeile1links", typeof(string));
                Columns.Add("fusszeile1mitte", typeof(string));
                Columns.Add("fusszeile1rechts", typeof(string));
                Columns.Add("fusszeile2links", typeof(string));
                Columns.Add("fusszeile2mitte", typeof(string));
                Columns.Add("fusszeile2rechts", typeof(string));
                Columns.Add("fusszeile3links", typeof(string));
                Columns.Add("fusszeile3mitte", typeof(string));
                Columns.Add("fusszeile3rechts", typeof(string));
                Columns.Add("signaturausfall", typeof(bool));
            }

            /// <summary>
            /// The row is detached and every column starts as DBNull, because no DefaultValue is
            /// set. It joins the table only through AddBonsRow.
            /// </summary>
            public BonsRow NewBonsRow()
            {
                return (BonsRow)NewRow();
            }

            /// <summary>
            /// Rows.Add attaches the row. Adding a row that already belongs to the table throws
            /// ArgumentException.
            /// </summary>
            public void AddBonsRow(BonsRow row)
            {
                Rows.Add(row);
            }

            /// <summary>
            /// DataTable uses this type when it builds row arrays internally, so those arrays hold
            /// BonsRow elements.
            /// </summary>
            protected override Type GetRowType()
            {
                return typeof(BonsRow);
            }

            /// <summary>
            /// NewRow calls this override. Without it, NewRow would return a plain DataRow and the
            /// cast in NewBonsRow would throw InvalidCastException.
            /// </summary>
            protected override DataRow NewRowFromBuilder(DataRowBuilder builder)
            {
                return new BonsRow(builder);
            }
        }

        public partial class BonsRow : DataRow
        {
            /// <summary>
            /// The constructor is internal, so rows come only through the table's row builder, that
            /// is, through NewRow or NewBonsRow.
            /// </summary>
            internal BonsRow(DataRowBuilder rb) : base(rb)
            {
            }

            /// <summary>
            /// Every accessor looks up its column by name on each call. Reading a column that was
            /// never set casts DBNull and throws InvalidCastException, for string columns as well,
            /// so set every column that will be read.
            /// </summary>
            public int recid { get { return (int)this["recid"]; } set { this["recid"] = value; } }
            public string kopfzeile1links { get { return (string)this["kopfzeile1links"]; } set { this["kopfzeile1links"] = value; } }
            public string kopfzeile1mitte { get { return (string)this["kopfzeile1mitte"]; } set { this["kopfzeile1mitte"] = value; } }
            public string kopfzeile1rechts { get { return (string)this["kopfzeile1rechts"]; } set { this["kopfzeile1rechts"] = value; } }
            public string kopfzeile2links { get { return (string)this["kopfzeile2links"]; } set { this["kopfzeile2links"] = value; } }
            public string kopfzeile2mitte { get { return (string)this["kopfzeile2mitte"]; } set { this["kopfzeile2mitte"] = value; } }
            public string kopfzeile2rechts { get { return (string)this["kopfzeile2rechts"]; } set { this["kopfzeile2rechts"] = value; } }
            public string kopfzeile3links { get { return (string)this["kopfzeile3links"]; } set { this["kopfzeile3links"] = value; } }
            public string kopfzeile3mitte { get { return (string)this["kopfzeile3mitte"]; } set { this["kopfzeile3mitte"] = value; } }
            public string kopfzeile3rechts { get { return (string)this["kopfzeile3rechts"]; } set { this["kopfzeile3rechts"] = value; } }
            public string ordination { get { return (string)this["ordination"]; } set { this["ordination"] = value; } }
            public string adresse { get { return (string)this["adresse"]; } set { this["adresse"] = value; } }
            public string telefon { get { return (string)this["telefon"]; } set { this["telefon"] = value; } }
            public int belegart { get { return (int)this["belegart"]; } set { this["belegart"] = value; } }
            public string kassaident { get { return (string)this["kassaident"]; } set { this["kassaident"] = value; } }
            public int kassalaufnr { get { return (int)this["kassalaufnr"]; } set { this["kassalaufnr"] = value; } }
            public string belegdatumtext { get { return (string)this["belegdatumtext"]; } set { this["belegdatumtext"] = value; } }
            public string belegnr { get { return (string)this["belegnr"]; } set { this["belegnr"] = value; } }
            public string belegtext { get { return (string)this["belegtext"]; } set { this["belegtext"] = value; } }
            public string rechnungszeile { get { return (string)this["rechnungszeile"]; } set { this["rechnungszeile"] = value; } }
            /// <summary>
            /// The getter unboxes the stored decimal. The column's decimal DataType keeps any value
            /// stored through the indexer in that type.
            /// </summary>
            public decimal betrag { get { return (decimal)this["betrag"]; } set { this["betrag"] = value; } }
            public decimal betragspezial1 { get { return (decimal)this["betragspezial1"]; } set { this["betragspezial1"] = value; } }
            public decimal betragspezial2 { get { return (decimal)this["betragspezial2"]; } set { this["betragspezial2"] = value; } }
            public decimal betragnull { get { return (decimal)this["betragnull"]; } set { this["betragnull"] = value; } }
            public decimal betragsonder { get { return (decimal)this["betragsonder"]; } set { this["betragsonder"] = value; } }
            public byte[] qrcode { get { return (byte[])this["qrcode"]; } set { this["qrcode"] = value; } }
            public string fusszeile1links { get { return (string)this["fusszeile1links"]; } set { this["fusszeile1links"] = value; } }
            public string fusszeile1mitte { get { return (string)this["fusszeile1mitte"]; } set { this["fusszeile1mitte"] = value; } }
            public string fusszeile1rechts { get { return (string)this["fusszeile1rechts"]; } set { this["fusszeile1rechts"] = value; } }
            public string fusszeile2links { get { return (string)this["fusszeile2links"]; } set { this["fusszeile2links"] = value; } }
            public string fusszeile2mitte { get { return (string)this["fusszeile2mitte"]; } set { this["fusszeile2mitte"] = value; } }
            public string fusszeile2rechts { get { return (string)this["fusszeile2rechts"]; } set { this["fusszeile2rechts"] = value; } }
            public string fusszeile3links { get { return (string)this["fusszeile3links"]; } set { this["fusszeile3links"] = value; } }
            public string fusszeile3mitte { get { return (string)this["fusszeile3mitte"]; } set { this["fusszeile3mitte"] = value; } }
            public string fusszeile3rechts { get { return (string)this["fusszeile3rechts"]; } set { this["fusszeile3rechts"] = value; } }
            /// <summary>
            /// signaturausfall is the only bool column. Like every other column, it throws when
            /// read while it is still DBNull.
            /// </summary>
            public bool signaturausfall { get { return (bool)this["signaturausfall"]; } set { this["signaturausfall"] = value; } }
        }
    }
}
