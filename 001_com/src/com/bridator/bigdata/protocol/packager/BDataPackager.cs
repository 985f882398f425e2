/*
 * Defines the ISO 8583 field layout that jPOS uses to pack and unpack messages, mostly with
 * ASCII-encoded field packagers. The constructor builds one packager per field position and hands
 * the whole array to the ISOBasePackager base class. The base class then walks each message's
 * bitmap and uses the packager at the matching index to encode or decode that field. The class
 * holds no other state, so once it is built the layout is fixed.
 */
using IKVM.Attributes;
using ikvm.@internal;
using java.beans;
using java.lang;
using java.lang.annotation;
using java.lang.reflect;
using org.jpos.iso;

namespace com.bridator.bigdata.protocol.packager
{
    /// <summary>
    /// Adds only the field table. Packing, unpacking and bitmap handling come from ISOBasePackager.
    /// </summary>
    public class BDataPackager : ISOBasePackager
    {
        /// <summary>
        /// Array index equals ISO field number: 0 is the message type, 1 is the bitmap, and 2
        /// onward are data elements. Subclasses can read it or replace entries, but the base class
        /// sees only the array passed to setFieldPackager.
        /// </summary>
        protected internal ISOFieldPackager[] fld;

        /// <summary>
        /// The order of entries is the wire contract. Inserting or removing one shifts every later
        /// field to a different number, so existing messages would decode into the wrong fields.
        /// </summary>
        public BDataPackager()
        {
            // For fixed-length numeric entries the number is the exact width, and short values are
            // zero-padded on the left: amount 150 in field 4, IFA_NUMERIC(12), is sent as
            // "000000000150". For LL/LLL-prefixed entries the number is a maximum, and the actual
            // length is written as an ASCII prefix: a 16-digit PAN in field 2, IFA_LLNUM(19), is
            // sent as "16" followed by the 16 digits, and a 20-digit value would be rejected as
            // too long. IF_CHAR entries are fixed-width text padded to their length. The
            // IFA_BINARY entries, such as PIN data and the MAC fields, take the byte count shown.
            // The IFA_LLLLLLBINARY entries near the end accept up to 999999 units, so they can
            // carry large payloads such as the fingerprint images and templates their descriptions
            // name. Several descriptions repeat, for example "TEMPLATE 1" and "HUELLA FORMATO
            // JPEG". The descriptions are labels used in logs and dumps, and fields are told apart
            // by index, not by description.
            this.fld =
               new ISOFieldPackager[]
               {   new IFA_NUMERIC(4, "MESSAGE TYPE INDICATOR"),
                   new IFA_BITMAP(16, "BIT MAP"),
                   new IFA_LLNUM(19, "PAN - PRIMARY ACCOUNT NUMBER"),
                   new IFA_NUMERIC(6, "PROCESSING CODE"),
                   new IFA_NUMERIC(12, "AMOUNT, TRANSACTION"),
                   new IFA_NUMERIC(12, "AMOUNT, SETTLEMENT"),
                   new IFA_NUMERIC(12, "AMOUNT, CARDHOLDER BILLING"),
                   new IFA_NUMERIC(10, "TRANSMISSION DATE AND TIME"),
                   new IFA_NUMERIC(8, "AMOUNT, CARDHOLDER BILLING FEE"),
                   new IFA_NUMERIC(8, "CONVERSION RATE, SETTLEMENT"),
                   new IFA_NUMERIC(8, "CONVERSION RATE, CARDHOLDER BILLING"),
                   new IFA_NUMERIC(6, "SYSTEM TRACE AUDIT NUMBER"),
                   new IFA_NUMERIC(6, "TIME, LOCAL TRANSACTION"),
                   new IFA_NUMERIC(4, "DATE, LOCAL TRANSACTION"),
                   new IFA_NUMERIC(4, "DATE, EXPIRATION"),
                   new IFA_NUMERIC(4, "DATE, SETTLEMENT"),
                   new IFA_NUMERIC(4, "DATE, CONVERSION"),
                   new IFA_NUMERIC(4, "DATE, CAPTURE"),
                   new IFA_NUMERIC(4, "MERCHANTS TYPE"),
                   new IFA_NUMERIC(3, "ACQUIRING INSTITUTION COUNTRY CODE"),
                   new IFA_NUMERIC(3, "PAN EXTENDED COUNTRY CODE"),
                   new IFA_NUMERIC(3, "FORWARDING INSTITUTION COUNTRY CODE"),
                   new IFA_NUMERIC(3, "POINT OF SERVICE ENTRY MODE"),
                   new IFA_NUMERIC(3, "CARD SEQUENCE NUMBER"),
                   new IFA_NUMERIC(3, "NETWORK INTERNATIONAL IDENTIFIEER"),
                   new IFA_NUMERIC(2, "POINT OF SERVICE CONDITION CODE"),
                   new IFA_NUMERIC(2, "POINT OF SERVICE PIN CAPTURE CODE"),
                   new IFA_NUMERIC(1, "AUTHORIZATION IDENTIFICATION RESP LEN"),
                   new IFA_AMOUNT(9, "AMOUNT, TRANSACTION FEE"),
                   new IFA_AMOUNT(9, "AMOUNT, SETTLEMENT FEE"),
                   new IFA_AMOUNT(9, "AMOUNT, TRANSACTION PROCESSING FEE"),
                   new IFA_AMOUNT(9, "AMOUNT, SETTLEMENT PROCESSING FEE"),
                   new IFA_LLNUM(11, "ACQUIRING INSTITUTION IDENT CODE"),
                   new IFA_LLNUM(11, "FORWARDING INSTITUTION IDENT CODE"),
                   new IFA_LLCHAR(28, "PAN EXTENDED"),
                   new IFA_LLNUM(37, "TRACK 2 DATA"),
                   new IFA_LLLCHAR(104, "TRACK 3 DATA"),
                   new IF_CHAR(12, "RETRIEVAL REFERENCE NUMBER"),
                   new IF_CHAR(6, "AUTHORIZATION IDENTIFICATION RESPONSE"),
                   new IF_CHAR(2, "RESPONSE CODE"),
                   new IF_CHAR(3, "SERVICE RESTRICTION CODE"),
                   new IF_CHAR(16, "CARD ACCEPTOR TERMINAL IDENTIFICACION"),
                   new IF_CHAR(15, "CARD ACCEPTOR IDENTIFICATION CODE"),
                   new IF_CHAR(40, "CARD ACCEPTOR NAME/LOCATION"),
                   new IFA_LLCHAR(25, "ADITIONAL RESPONSE DATA"),
                   new IFA_LLCHAR(76, "TRACK 1 DATA"),
                   new IFA_LLLCHAR(999, "ADITIONAL DATA - ISO"),
                   new IFA_LLLCHAR(999, "ADITIONAL DATA - NATIONAL"),
                   new IFA_LLLCHAR(999, "ADITIONAL DATA - PRIVATE"),
                   new IF_CHAR(3, "CURRENCY CODE, TRANSACTION"),
                   new IF_CHAR(3, "CURRENCY CODE, SETTLEMENT"),
                   new IF_CHAR(3, "CURRENCY CODE, CARDHOLDER BILLING"),
                   new IFA_BINARY(8, "PIN DATA"),
                   new IFA_NUMERIC(16, "SECURITY RELATED CONTROL INFORMATION"),
                   new IFA_LLLCHAR(120, "ADDITIONAL AMOUNTS"),
                   new IFA_LLLCHAR(999, "RESERVED ISO"),
                   new IFA_LLLCHAR(999, "RESERVED ISO"),
                   new IFA_LLLCHAR(999, "RESERVED NATIONAL"),
                   new IFA_LLLCHAR(999, "RESERVED NATIONAL"),
                   new IFA_LLLCHAR(999, "RESERVED NATIONAL"),
                   new IFA_LLLCHAR(999, "RESERVED PRIVATE"),
                   new IFA_LLLCHAR(999, "RESERVED PRIVATE"),
                   new IFA_LLLCHAR(999, "RESERVED PRIVATE"),
                   new IFA_LLLCHAR(999, "RESERVED PRIVATE"),
                   new IFA_BINARY(8, "MESSAGE AUTHENTICATION CODE FIELD"),
                   new IFA_BINARY(1, "BITMAP, EXTENDED"),
                   new IFA_NUMERIC(1, "SETTLEMENT CODE"),
                   new IFA_NUMERIC(2, "EXTENDED PAYMENT CODE"),
                   new IFA_NUMERIC(3, "RECEIVING INSTITUTION COUNTRY CODE"),
                   new IFA_NUMERIC(3, "SETTLEMENT INSTITUTION COUNTRY CODE"),
                   new IFA_NUMERIC(3, "NETWORK MANAGEMENT INFORMATION CODE"),
                   new IFA_NUMERIC(4, "MESSAGE NUMBER"),
                   new IFA_NUMERIC(4, "MESSAGE NUMBER LAST"),
                   new IFA_NUMERIC(6, "DATE ACTION"),
                   new IFA_NUMERIC(10, "CREDITS NUMBER"),
                   new IFA_NUMERIC(10, "CREDITS REVERSAL NUMBER"),
                   new IFA_NUMERIC(10, "DEBITS NUMBER"),
                   new IFA_NUMERIC(10, "DEBITS REVERSAL NUMBER"),
                   new IFA_NUMERIC(10, "TRANSFER NUMBER"),
                   new IFA_NUMERIC(10, "TRANSFER REVERSAL NUMBER"),
                   new IFA_NUMERIC(10, "INQUIRIES NUMBER"),
                   new IFA_NUMERIC(10, "AUTHORIZATION NUMBER"),
                   new IFA_NUMERIC(12, "CREDITS, PROCESSING FEE AMOUNT"),
                   new IFA_NUMERIC(12, "CREDITS, TRANSACTION FEE AMOUNT"),
                   new IFA_NUMERIC(12, "DEBITS, PROCESSING FEE AMOUNT"),
                   new IFA_NUMERIC(12, "DEBITS, TRANSACTION FEE AMOUNT"),
                   new IFA_NUMERIC(16, "CREDITS, AMOUNT"),
                   new IFA_NUMERIC(16, "CREDITS, REVERSAL AMOUNT"),
                   new IFA_NUMERIC(16, "DEBITS, AMOUNT"),
                   new IFA_NUMERIC(16, "DEBITS, REVERSAL AMOUNT"),
                   new IFA_NUMERIC(42, "ORIGINAL DATA ELEMENTS"),
                   new IF_CHAR(1, "FILE UPDATE CODE"),
                   new IF_CHAR(2, "FILE SECURITY CODE"),
                   new IF_CHAR(6, "RESPONSE INDICATOR"),
                   new IF_CHAR(7, "SERVICE INDICATOR"),
                   new IF_CHAR(42, "REPLACEMENT AMOUNTS"),
                   new IFA_BINARY(16, "MESSAGE SECURITY CODE"),
                   new IFA_AMOUNT(17, "AMOUNT, NET SETTLEMENT"),
                   new IF_CHAR(25, "PAYEE"),
                   new IFA_LLNUM(11, "SETTLEMENT INSTITUTION IDENT CODE"),
                   new IFA_LLNUM(11, "RECEIVING INSTITUTION IDENT CODE"),
                   new IFA_LLCHAR(17, "FILE NAME"),
                   new IFA_LLCHAR(28, "ACCOUNT IDENTIFICATION 1"),
                   new IFA_LLCHAR(28, "ACCOUNT IDENTIFICATION 2"),
                   new IFA_LLLCHAR(100, "TRANSACTION DESCRIPTION"),
                   new IFA_LLLCHAR(999, "RESERVED ISO USE"),
                   new IFA_LLLCHAR(999, "RESERVED ISO USE"),
                   new IFA_LLLCHAR(999, "RESERVED ISO USE"),
                   new IFA_LLLCHAR(999, "RESERVED ISO USE"),
                   new IFA_LLLCHAR(999, "RESERVED ISO USE"),
                   new IFA_LLLCHAR(999, "RESERVED ISO USE"),
                   new IFA_LLLCHAR(999, "RESERVED ISO USE"),
                   new IFA_LLLCHAR(999, "RESERVED NATIONAL USE"),
                   new IFA_LLLCHAR(999, "RESERVED NATIONAL USE"),
                   new IFA_LLLCHAR(999, "RESERVED NATIONAL USE"),
                   new IFA_LLLCHAR(999, "RESERVED NATIONAL USE"),
                   new IFA_LLLCHAR(999, "RESERVED NATIONAL USE"),
                   new IFA_LLLCHAR(999, "RESERVED NATIONAL USE"),
                   new IFA_LLLCHAR(999, "RESERVED NATIONAL USE"),
                   new IFA_LLLCHAR(999, "RESERVED NATIONAL USE"),
                   new IFA_LLLLLLBINARY(999999, "TEMPLATE 1"),
                   new IFA_LLLLLLBINARY(999999, "TEMPLATE 2"),
                   new IFA_LLLLLLBINARY(999999, "HUELLA FORMATO JPEG"),
                   new IFA_LLLLLLBINARY(999999, "HUELLA FORMATO JPEG"),
                   new IFA_LLLLLLBINARY(999999, "TEMPLATE 4"),
                   new IFA_LLLLLLBINARY(999999, "TEMPLATE 5"),
                   new IFA_LLLLLLBINARY(999999, "TEMPLATE 1"),
                   new IFA_LLLLLLBINARY(999999, "TEMPLATE 1"),
                   new IFA_BINARY(8, "MAC 2")
               };
            // The array must be complete before this call, because the base class takes its field
            // definitions from here.
            this.setFieldPackager(this.fld);
        }
    }
}
