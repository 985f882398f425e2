namespace com.google.gson
{
    /**
     * Adapts a value between a runtime type and its JSON representation.
     */
    public interface TypeAdapter {
      /// <summary>
      /// The result is expected to be an instance of targetType.
      /// </summary>
      object adaptType(object value, java.lang.Class targetType);
    }
}
