<%@ WebService Class="wsADM03EREK" %>
