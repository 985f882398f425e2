namespace com.google.gson
{
    /// <summary>
    /// Numeric codes for a generated JSON parser. The first group numbers token kinds, and the
    /// second numbers lexer states. Values 1 to 4, 19 and 23 have no name here.
    /// </summary>
    public interface JsonParserJavaccConstants {

      const int EOF = 0;
      const int EXPONENT = 5;
      const int DIGITS = 6;
      const int NULL = 7;
      const int NAN = 8;
      const int INFINITY = 9;
      const int BOOLEAN = 10;
      const int IDENTIFIER_SANS_EXPONENT = 11;
      const int IDENTIFIER_STARTS_WITH_EXPONENT = 12;
      const int HEX_CHAR = 13;
      const int UNICODE_CHAR = 14;
      const int ESCAPE_CHAR = 15;
      const int SINGLE_QUOTE_LITERAL = 16;
      const int DOUBLE_QUOTE_LITERAL = 17;
      const int QUOTE = 18;
      const int ENDQUOTE = 20;
      const int CHAR = 21;
      const int CNTRL_ESC = 22;
      const int HEX = 24;
      const int HEX_ESC = 25;

      /// <summary>
      /// Lexer states are a separate numbering from token kinds, so DEFAULT being 0 does not
      /// collide with EOF being 0.
      /// </summary>
      const int DEFAULT = 0;
      const int STRING_STATE = 1;
      const int ESC_STATE = 2;
      const int HEX_STATE = 3;

      static readonly string[] tokenImage;
    }
}
