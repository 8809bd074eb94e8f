<%@ Application Inherits="vbAudioSnippet.Global" %>
