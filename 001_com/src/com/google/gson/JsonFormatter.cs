namespace com.google.gson
{
    /**
     * An interface that regulates how Json elements are formatted for output.
     */

    public interface JsonFormatter {

      /**
       * Formats the specified Json element and appends the formatted output
       * to the given {@code Appendable}
       *
       * @param element the root Json element to format
       * @param sb The {@code Appendable} to which the json output needs to be appended
       * @param pretty This parameter determines if the output should be pretty printed or not.
       * @throws IOException
       */
      void format(JsonElement element, java.lang.Appendable sb, bool pretty);
    }
}
