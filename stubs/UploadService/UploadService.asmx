<%@ WebService Class="UploadService.UploadService" %>
